/*
 * Hosts a web dashboard viewer that opens a session on a dashboard server, builds one pane per
 * layout item (optional title, item control and toolbar) and answers client callbacks for master
 * filtering, drill-down, drill-up and selected element changes. The session id (Oid) round-trips
 * through a hidden field on postbacks and through the callback argument; ConnectToServer resolves
 * the dashboard id from the XML file path and creates a session only while Oid is empty.
 * CreateControlHierarchy fills per-item dictionaries through OnCreateDashboardPane, and
 * GetCreateClientObjectScript and GetCallbackResult read them back to describe panes to the
 * client. Credential, connection and data-loading requests from the local server are passed on to
 * this control's events only when the dashboard id matches.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Collections.Specialized;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using DevExpress.XtraDashboard.Model;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Server;
using DevExpress.XtraDashboard.Web.Rendering;
using System.Web.Hosting;
using DevExpress.LookAndFeel;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using System.Web.UI.WebControls;
using Label = System.Web.UI.WebControls.Label;
using LiteralControl = System.Web.UI.LiteralControl;
using Style = System.Web.UI.WebControls.Style;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.XtraDashboard.Web.Internal;
using DevExpress.DashboardCommon.Native;
using System.Drawing.Design;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Web;
using DevExpress.Office.Utils;
using DevExpress.XtraDashboard.Web;
namespace DevExpress.XtraDashboard.Web{
	[LicenseProvider(typeof(DXDashboardLicenseProvider))]
	[ToolboxBitmap(typeof(ResFinder), "Bitmaps256.ASPxDashboardViewer.bmp")]
	[ToolboxTabName("DX.12.2: Visualization")]
	[Designer("DevExpress.XtraDashboard.Web.Design.DashboardViewerDesigner, DevExpress.XtraDashboard.v12.2.Web.Design, Version=12.2.6.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	public class ASPxDashboardViewer : ASPxWebControl, IASPxDashboardViewer, IRequiresLoadPostDataControl, IOfficeCoreReference {
		/// <summary>
		/// Static, so one server serves every viewer instance; this is why the local server
		/// handlers below compare the dashboard id before raising this control's events.
		/// </summary>
		static readonly DashboardServer serverInstance = new DashboardServer();
		internal const string DashboardViewerWebResourceImagePath = "DevExpress.XtraDashboard.Web.Images.";
		internal const string DashboardViewerDefaultCssResourceName = "DevExpress.XtraDashboard.Web.Css.default.css";
		internal const string DashboardViewerScriptResourceName = "DevExpress.XtraDashboard.Web.Scripts.DashboardView.js";
		/// <summary>
		/// Prefix for item control IDs; GetControlNameByItemName also turns spaces into
		/// underscores, so item "Sales Chart" gets ID "dashboardItem_Sales_Chart".
		/// </summary>
		internal const string ControlItemPrefixName = "dashboardItem_";
		/// <summary>
		/// Entries may be null (title entries for items without a caption), so only non-null
		/// controls are disposed before the dictionary is emptied.
		/// </summary>
		static void ClearItemControls(Dictionary<string, Control> itemControls) {
			foreach(Control control in itemControls.Values)
				if(control != null)
					control.Dispose();
			itemControls.Clear();
		}
		/// <summary>
		/// These dictionaries are keyed by item name and filled together in OnCreateDashboardPane;
		/// itemTitleControls and toolbarControls store null for items without a caption or toolbar.
		/// </summary>
		readonly Dictionary<string, Control> itemControls = new Dictionary<string, Control>();
		readonly Dictionary<string, Control> itemContainerControls = new Dictionary<string, Control>();
		readonly Dictionary<string, Control> itemTitleControls = new Dictionary<string, Control>();
		readonly Dictionary<string, DashboardItemViewModel> itemServerItems = new Dictionary<string, DashboardItemViewModel>();
		readonly Dictionary<string, DashboardToolbarCallbackResultItem> toolbarControls = new Dictionary<string, DashboardToolbarCallbackResultItem>();
		[
		NotifyParentProperty(true),
		Category("Images"),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public DashboardViewerImages Images {
			get { return (DashboardViewerImages)ImagesInternal; }
		}
		readonly DashboardRenderHelper renderHelper;
		string dashboardId;
		WebControl rootControl;
		/// <summary>
		/// Set by GetLayoutItems when the server reports the current session invalid and a new one
		/// is created; callbacks then refresh every item and return the new Oid.
		/// </summary>
		bool isSessionBroken;
		bool fullscreenMode;
		/// <summary>
		/// Set only for a CLEARMASTERFILTER callback so GetCallbackResult asks the acting item's
		/// control for a client eval script.
		/// </summary>
		bool isClearMasterFilterOnCallback = false;
		static readonly object configureDataConnection = new object();
		static readonly object getUserCredentials = new object();
		static readonly object dataLoading = new object();
		/// <summary>
		/// Guid.Empty means no session; IsConnected requires a non-empty value.
		/// </summary>
		Guid oid = Guid.Empty;
		string[] updatedItemsOnCallback = new string[0];
		string updatedItemOnCallback = string.Empty;
		/// <summary>
		/// Echoed back to the client in the callback result; stays -1 until a callback supplies a
		/// number.
		/// </summary>
		int callbackNumber = -1;
		[
		Editor("System.Web.UI.Design.UrlEditor", typeof(UITypeEditor))
		]
		public string DashboardXmlFile {
			get { return GetStringProperty("DashboardXmlFile", string.Empty); }
			// Changing the file destroys the current session, resets Oid and disposes all pane
			// controls, so the next hierarchy build creates a fresh session; clearing dashboardId
			// makes EnsureDashboardId resolve the new path.
			set {
				if(value != DashboardXmlFile) {
					SetStringProperty("DashboardXmlFile", string.Empty, value);
					dashboardId = null;
					if(Server != null) {
						Server.DestroyDashboardSession(Oid);
						Oid = Guid.Empty;
						ClearItemControls(itemControls);
						ClearItemControls(itemContainerControls);
						ClearItemControls(itemTitleControls);
						itemServerItems.Clear();
						toolbarControls.Clear();
					}
					ResetControlHierarchy();
				}
			}
		}
		public bool FullscreenMode {
			get {
				return fullscreenMode;
			}
			// Turning the mode on stretches the control to 100% by 100%; the flag reaches the page
			// through DashboardViewerRootControl on the next hierarchy build.
			set {
				if(value != fullscreenMode) {
					fullscreenMode = value;
					if(fullscreenMode) {
						this.Width = Unit.Percentage(100);
						this.Height = Unit.Percentage(100);
					}
					ResetControlHierarchy();
				}
			}
		}
		protected DashboardRenderHelper RenderHelper {
			get { return renderHelper; }
		}
		/// <summary>
		/// Null when Server does not implement ILocalDashboardServer, in which case no server
		/// events are subscribed.
		/// </summary>
		protected ILocalDashboardServer LocalServer {
			get { return this.Server as ILocalDashboardServer; }
		}
		protected Guid Oid {
			get { return oid; }
			set { oid = value; }
		}
		protected internal bool IsConnected {
			get { return this.Server != null && Oid != Guid.Empty; }
		}
		protected virtual IDashboardServer Server {
			get { return serverInstance; }
		}
		[Category("Data")]
		public event ConfigureDataConnectionEventHandler ConfigureDataConnection {
			add { Events.AddHandler(configureDataConnection, value); }
			remove { Events.RemoveHandler(configureDataConnection, value); }
		}
		[Category("Data")]
		[Obsolete("The GetUserCredentials event is obsolete. Use the ConfigureDataConnection event to provide user credentials as well as other connection parameters.")]
		public event ASPxDashboardViewerGetUserCredentialsHandler GetUserCredentials {
			add { Events.AddHandler(getUserCredentials, value); }
			remove { Events.RemoveHandler(getUserCredentials, value); }
		}
		[Category("Data")]
		public event ASPxDashboardViewerDataLoadingEventHandler DataLoading {
			add { Events.AddHandler(dataLoading, value); }
			remove { Events.RemoveHandler(dataLoading, value); }
		}
		/// <summary>
		/// Default size is 800 by 600; PrepareLocalServer subscribes this instance to the shared
		/// server's events.
		/// </summary>
		public ASPxDashboardViewer()
			: base() {
				LicenseUtils.ValidateLicense(typeof(ASPxDashboardViewer));
			Width = 800;
			Height = 600;
			renderHelper = new DashboardRenderHelper(this);
			PrepareLocalServer();
		}
		/// <summary>
		/// The server is static, so its events would keep referencing this control; the handlers
		/// are removed before base disposal.
		/// </summary>
		public override void Dispose() {
			if(LocalServer != null) {
				LocalServer.GetUserCredentials -= new GetUserCredentialsHandler(OnGetUserCredentials);
				LocalServer.LoadDataSource -= new LoadDashboardDataSourceHandler(OnLocalServerLoadDataSource);
				LocalServer.ConfigureDataConnection -= new ConfigureDataConnectionHandler(OnConfigureDataConnection);
			}
			base.Dispose();
		}
		protected override ImagesBase CreateImages() {
			return new DashboardViewerImages(this);
		}
		protected override bool HasClientInitialization() {
			return true;
		}
		protected override bool HasFunctionalityScripts() {
			return true;
		}
		protected override string GetClientObjectClassName() {
			return "ASPxClientDashboardView";
		}
		protected override void RegisterDefaultRenderCssFile() {
			ResourceManager.RegisterCssResource(Page, typeof(ASPxDashboardViewer), DashboardViewerDefaultCssResourceName);
		}
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(ASPxWebControl), "DevExpress.Web.Scripts.StateController.js");
			RegisterIncludeScript(typeof(ASPxDashboardViewer), DashboardViewerScriptResourceName);
		}
		protected override bool HasSpriteCssFile() {
			return false;
		}
		/// <summary>
		/// RegisterHiddenFields writes Oid under this name and LoadPostData reads it back, so the
		/// server session survives postbacks.
		/// </summary>
		protected virtual string GetHiddenFieldOidName() {
			return this.ClientID + "_Oid";
		}
		/// <summary>
		/// Lets post data, including the Oid, load while controls are created, so ConnectToServer
		/// reuses the posted session instead of opening another.
		/// </summary>
		protected override bool CanLoadPostDataOnCreateControls() {
			return true;
		}
		protected override void RegisterHiddenFields() {
			base.RegisterHiddenFields();
			RegisterHiddenField(GetHiddenFieldOidName(), Oid.ToString());
		}
		protected override bool LoadPostData(NameValueCollection postCollection) {
			// A missing or empty field leaves Oid unchanged.
			string oidString = postCollection[GetHiddenFieldOidName()];
			if(!string.IsNullOrEmpty(oidString))
				Oid = new Guid(oidString);
			return base.LoadPostData(postCollection);
		}
		protected string[] UpdatedItemsOnCallback { get { return updatedItemsOnCallback; } }
		protected bool HasUpdatedItemsOnCallback { get { return UpdatedItemsOnCallback != null && UpdatedItemsOnCallback.Length > 0; } }
		protected override void RaiseCallbackEvent(string eventArgument) {
			// The argument is a JSON object; anything else, or an object lacking any of the six
			// required keys, makes the callback a no-op and GetCallbackResult then returns null.
			Hashtable hashtable = HtmlConvertor.FromJSON(eventArgument) as Hashtable;
			if(hashtable == null) return;
			if(!hashtable.ContainsKey("Oid") ||
				!hashtable.ContainsKey("Name") ||
				!hashtable.ContainsKey("Value") ||
				!hashtable.ContainsKey("Task") ||
				!hashtable.ContainsKey("Number") ||
				!hashtable.ContainsKey("Context"))
				return;
			// On parse failure TryParse stores 0, which is what the client gets back.
			int.TryParse(hashtable["Number"].ToString(), out callbackNumber);
			// The session was found invalid earlier in this request and replaced; the client's
			// action is dropped and every layout item is re-sent instead.
			if(isSessionBroken) {
				updatedItemsOnCallback = GetAllServerItems();
				return;
			}
			// Taking the client's Oid before ConnectToServer means an existing session is reused,
			// since ConnectToServer creates one only for an empty Oid.
			oid = new Guid(hashtable["Oid"].ToString());
			string name = hashtable["Name"].ToString();
			object value = hashtable["Value"];
			string task = hashtable["Task"].ToString();
			object context = hashtable["Context"];
			// Index is optional and defaults to 0; only SETSELECTEDELEMENTINDEX uses it.
			int index = hashtable["Index"] != null ? int.Parse(hashtable["Index"].ToString()) : 0;
			ConnectToServer();
			if(IsConnected) {
				// The acting item is remembered separately so GetCallbackResult can return it even
				// when the server's list of items to refresh omits it.
				updatedItemOnCallback = name;
				// Each task calls the server, which returns the names of items to re-render; an
				// unrecognised task leaves the list empty.
				if(task == "SETMASTERFILTER")
					updatedItemsOnCallback = Server.SetMasterFilter(Oid, name, context, value);
				if(task == "DRILLDOWN")
					updatedItemsOnCallback = Server.PerformDrillDown(Oid, name, context, value);
				if(task == "DRILLUP")
					updatedItemsOnCallback = Server.PerformDrillUp(Oid, name);
				if(task == "CLEARMASTERFILTER") {
					this.isClearMasterFilterOnCallback = true;
					updatedItemsOnCallback = Server.ClearMasterFilter(Oid, name);
				}
				if(task == "SETSELECTEDELEMENTINDEX")
					updatedItemsOnCallback = Server.SetSelectedElementIndex(Oid, name, index);
			}
		}
		protected override object GetCallbackResult() {
			if(!HasUpdatedItemsOnCallback) return null;
			// Resetting and then calling FindControl forces the child hierarchy to be rebuilt with
			// the post-action data; the searched name is irrelevant and the result is ignored.
			ResetControlHierarchy();
			FindControl("any");
			List<DashboardCallbackResultItem> callbackItems = new List<DashboardCallbackResultItem>();
			// Names without a rendered control are skipped; any name with a control also has a
			// view model, because OnCreateDashboardPane stores both.
			foreach(string itemName in UpdatedItemsOnCallback) {
				Control control = GetControlByItemName(itemName);
				if(control != null) {
					DashboardCallbackResultItem item = new DashboardCallbackResultItem(itemName, control, GetTitleControlByItemName(itemName), GetMenuControlByItemName(itemName));
					item.NewAffectedItems = GetAffectedItems(itemServerItems[itemName]);
					callbackItems.Add(item);
				}
			}
			// The acting item is added only when not already refreshed, carrying its selected
			// values and, after clearing a master filter, the control's eval script.
			if(!string.IsNullOrEmpty(updatedItemOnCallback) && !UpdatedItemsOnCallback.Contains(updatedItemOnCallback)) {
				DashboardItemViewModel item = Server.GetServerItem(Oid, updatedItemOnCallback);
				Control control = GetControlByItemName(updatedItemOnCallback);
				if(item != null && control != null) {
					string eval = string.Empty;
					if(isClearMasterFilterOnCallback) {
						IDashboardViewerItemControlClearMasterFilterEval clearMasterFilterControl = control as IDashboardViewerItemControlClearMasterFilterEval;
						if(clearMasterFilterControl != null) {
							eval = clearMasterFilterControl.GetCallbackEval();
						}
					}
					DashboardCallbackResultItem resultItem = new DashboardCallbackResultItem(item.Name, control.ClientID, GetTitleControlByItemName(updatedItemOnCallback), GetMenuControlByItemName(updatedItemOnCallback), eval);
					resultItem.NewAffectedItems = GetAffectedItems(item);
					resultItem.SelectedValue = GetSelectedValue(control);
					callbackItems.Add(resultItem);
				}
			}
			// Result shape: items, callbackNumber, and oid only after a session rebuild so the
			// client replaces its stored id.
			JSValues jsValues = new JSValues();
			jsValues["items"] = callbackItems;
			jsValues["callbackNumber"] = callbackNumber;
			if(isSessionBroken)
				jsValues["oid"] = Oid;
			return jsValues.ToJSON();
		}
		/// <summary>
		/// Names of all layout items, used to refresh everything after a session rebuild; empty
		/// when not connected.
		/// </summary>
		string[] GetAllServerItems() {
			if(!IsConnected)
				return new string[0];
			List<string> items = new List<string>();
			foreach(DashboardLayoutItemViewModel item in GetLayoutItems())
				items.Add(item.Name);
			return items.ToArray();
		}
		/// <summary>
		/// Selected values come only from controls implementing IDashboardServerDataOwner that have
		/// data; otherwise null.
		/// </summary>
		object GetSelectedValue(Control control) {
			IDashboardServerDataOwner dashboardControl = control as IDashboardServerDataOwner;
			if(dashboardControl != null && dashboardControl.Data != null) {
				return dashboardControl.Data.SelectedValues;
			}
			return null;
		}
		protected override bool IsCallBacksEnabled() {
			return true;
		}
		protected override bool HasHoverScripts() {
			return true;
		}
		protected override bool HasSelectedScripts() {
			return true;
		}
		protected override bool HasContent() {
			return true;
		}
		protected override void GetCreateClientObjectScript(StringBuilder stb, string localVarName, string clientName) {
			base.GetCreateClientObjectScript(stb, localVarName, clientName);
			// The client object gets the session id so later callbacks can send it back as the
			// "Oid" key.
			stb.AppendLine(string.Format("{0}.oid='{1}';", localVarName, Oid));
			JSValues values = new JSValues();
			// Builds one pane descriptor per created item, pairing view model and controls by the
			// same item name.
			foreach(string itemName in itemServerItems.Keys) {
				DashboardItemViewModel item = itemServerItems[itemName];
				DashboardClientPaneInfo info = new DashboardClientPaneInfo() {
					AffectedItemNames = GetAffectedItems(item),
					ContainerControlID = itemContainerControls[itemName].ClientID,
					ClientControlID = itemControls[itemName].ClientID,
					TitleControlID = itemTitleControls[itemName] != null ? itemTitleControls[itemName].ClientID : null,
					SelectedValue = GetSelectedValue(itemControls[itemName])
				};
				// Only KPI, pie and grid items get a container type; other item kinds leave it
				// unset.
				if(item is KpiDashboardItemViewModel)
					info.ContainerType = "KPI";
				if(item is PieDashboardItemViewModel)
					info.ContainerType = "PIE";
				if(item is GridDashboardItemViewModel)
					info.ContainerType = "GRID";
				values[itemName] = info;
			}
			// The descriptors are serialized to JSON and evaluated on the client into the panes
			// map.
			stb.AppendLine(string.Format("{0}.panes=eval({1});", localVarName, HtmlConvertor.ToJSON(values)));
		} 
		/// <summary>
		/// Maps each callback task name to the items that task affects on the client; both master
		/// filter tasks share one list, a KPI item lists only itself for index changes, and other
		/// item kinds get an empty map.
		/// </summary>
		Dictionary<string, string[]> GetAffectedItems(DashboardItemViewModel item) {
			Dictionary<string, string[]> result = new Dictionary<string, string[]>();
			DataDashboardItemViewModel dataItem = item as DataDashboardItemViewModel;
			if(dataItem != null) {
				result["SETMASTERFILTER"] = dataItem.MasterFilterAffectedItemNames.ToArray();
				result["CLEARMASTERFILTER"] = dataItem.MasterFilterAffectedItemNames.ToArray();
				result["DRILLDOWN"] = dataItem.DrillDownAffectedItemNames.ToArray();
				result["DRILLUP"] = dataItem.DrillUpAffectedItemNames.ToArray();
			}
			KpiDashboardItemViewModel kpiItem = item as KpiDashboardItemViewModel;
			if(kpiItem != null) {
				result["SETSELECTEDELEMENTINDEX"] = new string[] { kpiItem.Name };
			}
			return result;
		}
		protected string GetControlNameByItemName(string itemName) {
			return ControlItemPrefixName + itemName.Replace(' ', '_');
		}
		protected string GetContentControlNameByItemName(string itemName) {
			return GetControlNameByItemName(itemName) + "_Content";
		}
		protected string GetTitleControlNameByItemName(string itemName) {
			return GetControlNameByItemName(itemName) + "_Title";
		}
		protected string GetToolbarControlNameByItemName(string itemName) {
			return GetControlNameByItemName(itemName) + "_Menu";
		}
		protected string GetLoadingPanelControlNameByItemName(string itemName) {
			return GetControlNameByItemName(itemName) + "_LoadingPanel";
		}
		/// <summary>
		/// Returns null for names not created in the current hierarchy.
		/// </summary>
		protected Control GetControlByItemName(string itemName) {
			Control result;
			itemControls.TryGetValue(itemName, out result);
			return result;
		}
		protected Control GetTitleControlByItemName(string itemName) {
			Control result;
			itemTitleControls.TryGetValue(itemName, out result);
			return result;
		}
		protected DashboardToolbarCallbackResultItem GetMenuControlByItemName(string itemName) {
			DashboardToolbarCallbackResultItem result = null;
			toolbarControls.TryGetValue(itemName, out result);
			return result;
		}
		protected override void CreateControlHierarchy() {
			BrowserInfo browser = RenderUtils.Browser;
			// Browsers reported as IE older than version 9 get only a localized message and no
			// panes.
			if(Context != null && browser.IsIE && browser.Version < 9)
				Controls.Add(new LiteralControl(DashboardViewerLocalizer.GetString(DashboardViewerStringId.IncompatibleBrowser)));
			else {
				// itemServerItems and toolbarControls are not cleared here; their entries are
				// overwritten per item in OnCreateDashboardPane.
				itemControls.Clear();
				itemContainerControls.Clear();
				itemTitleControls.Clear();
				rootControl = CreateRootControl();
				// The ID is set before panes are created because the toolbars are built from
				// rootControl.ClientID.
				rootControl.ID = "root";
				ConnectToServer();
				// In design mode with no session, an empty dashboard id means the file path could
				// not be resolved and a non-empty one means the file did not yield a session.
				if(!IsConnected && DesignMode) {
					if(string.IsNullOrEmpty(dashboardId))
						Controls.Add(new LiteralControl(DashboardViewerLocalizer.GetString(DashboardViewerStringId.InvalidXmlFilePath)));
					else
						Controls.Add(new LiteralControl(DashboardViewerLocalizer.GetString(DashboardViewerStringId.InvalidXmlFile)));
				} else {
					Controls.Add(rootControl);
					if(IsConnected) {
						((IDashboardViewerRootControl)rootControl).CreatePanes(GetLayoutItems(), OnCreateDashboardPane);
						rootControl.DataBind();
					}
				}
			}
		}
		protected List<DashboardLayoutItemViewModel> GetLayoutItems() {
			List<DashboardLayoutItemViewModel> layoutItems = new List<DashboardLayoutItemViewModel>();
			// An invalid session is replaced by a new one for the current dashboard id, and the
			// flag tells the callback code to re-send all items.
			if(!Server.IsDashboardSessionValid(Oid)) {
				isSessionBroken = true;
				Oid = Server.CreateDashboardSession(dashboardId);
			}
			foreach(DashboardLayoutItemViewModel info in Server.GetLayoutItems(Oid))
				layoutItems.Add(info);
			return layoutItems;
		}
		/// <summary>
		/// A callback rebuild uses the callback root; a normal render passes fullscreen mode to the
		/// regular root.
		/// </summary>
		protected virtual WebControl CreateRootControl() {
			if(HasUpdatedItemsOnCallback)
				return new DashboardViewerCallbackRootControl();
			return new DashboardViewerRootControl(fullscreenMode);
		}
		void OnCreateDashboardPane(string itemName, WebControl contentControl) {
			DashboardItemViewModel item = Server.GetServerItem(Oid, itemName);
			// Items the server does not return get no pane entries at all.
			if(item == null) return;
			itemServerItems[itemName] = item;
			itemContainerControls[itemName] = contentControl;
			contentControl.ID = GetContentControlNameByItemName(itemName);
			// Children are added in order: title when the caption is shown, then the item control,
			// then the toolbar container.
			Control titleControl = null;
			if(item.ShowCaption) {
				titleControl = new ASPxDashboardTitleControl(item, RenderHelper);
				titleControl.ID = GetTitleControlNameByItemName(item.Name);
				contentControl.Controls.Add(titleControl);
			}
			itemTitleControls[item.Name] = titleControl;
			ASPxWebControl dashboardItem = CreateDashboardItemControl(item);
			dashboardItem.CssClass = "dxdbDashboardItem";
			if(dashboardItem is ASPxDashboardWidgetsViewer)
				dashboardItem.CssClass += " dxdbDashboardWItem";
			dashboardItem.ID = GetControlNameByItemName(item.Name);
			contentControl.Controls.Add(dashboardItem);
			itemControls[itemName] = dashboardItem;
			// The toolbar container is added even when no toolbar exists; toolbarControls then
			// holds null for the item.
			WebControl toolbarContainer = RenderUtils.CreateDiv();
			toolbarContainer.ID = GetToolbarControlNameByItemName(item.Name);
			WebControl toolbar = DashboardItemToolbarCreator.CreateToolbar(item, rootControl.ClientID, renderHelper);
			contentControl.Controls.Add(toolbarContainer);
			if(toolbar != null) {
				if(DesignMode) {
					toolbarContainer.BackColor = Color.FromArgb(240, 240, 240);
					toolbarContainer.Width = new Unit(100, UnitType.Percentage);
				}
				toolbarContainer.Controls.Add(toolbar);
				toolbarContainer.CssClass = "dxdbDashboardItemToolbar";
				// Records whether the master filter button is enabled and the selected element
				// index so callbacks can restore toolbar state.
				toolbarControls[itemName] = new DashboardToolbarCallbackResultItem(DashboardItemHelper.GetMasterFilterState(item) == ButtonState.Enabled, DashboardItemHelper.GetSelectedElementIndex(item));
			} else
				toolbarControls[itemName] = null;
		}
		/// <summary>
		/// Type tests run in order and the first match wins; an item kind not listed here is shown
		/// as a label with its name.
		/// </summary>
		ASPxWebControl CreateDashboardItemControl(DashboardItemViewModel item) {
			GridDashboardItemViewModel gridItem = item as GridDashboardItemViewModel;
			if(gridItem != null) {
				return new ASPxDashboardGridView(this, gridItem);
			}
			ChartDashboardItemViewModel chartItem = item as ChartDashboardItemViewModel;
			if(chartItem != null) {
				return new ASPxDashboardChartControl(this, chartItem);
			}
			PieDashboardItemViewModel pieItem = item as PieDashboardItemViewModel;
			if(pieItem != null) {
				return new ASPxDashboardPiesViewer(this, pieItem);
			}
			CardDashboardItemViewModel cardItem = item as CardDashboardItemViewModel;
			if(cardItem != null) {
				return new ASPxDashboardCardsViewer(this, cardItem);
			}
			RangeFilterDashboardItemViewModel rangeItem = item as RangeFilterDashboardItemViewModel;
			if(rangeItem != null) {
				return new ASPxDashboardRangeSelectorControl(this, rangeItem);
			}
			PivotDashboardItemViewModel pivotDashboardItemViewModel = item as PivotDashboardItemViewModel;
			if(pivotDashboardItemViewModel != null) {
				return new ASPxDashboardPivotControl(this, pivotDashboardItemViewModel);
			}
			GaugeDashboardItemViewModel gaugeDashboardItemViewModel = item as GaugeDashboardItemViewModel;
			if(gaugeDashboardItemViewModel != null) {
				return new ASPxDashboardGaugesViewer(this, gaugeDashboardItemViewModel);
			}
			return new DevExpress.Web.ASPxEditors.ASPxLabel { Text = item.Name };
		}
		void EnsureDashboardId() {
			// A non-empty id is resolved once; an empty result is recomputed on every call.
			if(!string.IsNullOrEmpty(dashboardId))
				return;
			dashboardId = string.Empty;
			string xmlFileName = GetPhysicalDashboardXmlFilePath();
			// In design mode a missing file leaves the id empty, which CreateControlHierarchy
			// reports as an invalid path.
			if(DesignMode && !File.Exists(xmlFileName))
				return;
			if(!string.IsNullOrEmpty(xmlFileName))
				dashboardId = LocalServer.GetDashboardId(xmlFileName);
		}
		/// <summary>
		/// Design mode maps the path through the designer site; at run time it is resolved only
		/// when an HTTP context exists, otherwise the stored value is returned unchanged.
		/// </summary>
		string GetPhysicalDashboardXmlFilePath() {
			string filePath = DashboardXmlFile;
			if(DesignMode) {
				if(Site != null)
					filePath = DesignServices.MapPath(Site, filePath);
			} else {
				if(HttpContext.Current != null)
					filePath = UrlUtils.ResolvePhysicalPath(filePath);
			}
			return filePath;
		}
		protected override void PrepareControlHierarchy() {
			if(rootControl != null) {
				// Copies this control's attributes onto the root element before base preparation.
				RenderUtils.AssignAttributes(this, rootControl, true);
			}
			base.PrepareControlHierarchy();
		}
		/// <summary>
		/// No session is created while the dashboard id is empty, so IsConnected stays false.
		/// </summary>
		protected void ConnectToServer() {
			EnsureDashboardId();
			if(IsConnected) return;
			if(!string.IsNullOrEmpty(dashboardId)) {
				CreateSession(dashboardId);
			}
		}
		/// <summary>
		/// Never replaces an existing session; a non-empty Oid is kept.
		/// </summary>
		protected void CreateSession(string dashboardId) {
			if(Server != null && Oid == Guid.Empty)
				Oid = Server.CreateDashboardSession(dashboardId);
		}
		protected void PrepareLocalServer() {
			if(LocalServer != null) {
				LocalServer.GetUserCredentials += new GetUserCredentialsHandler(OnGetUserCredentials);
				LocalServer.LoadDataSource += new LoadDashboardDataSourceHandler(OnLocalServerLoadDataSource);
				LocalServer.ConfigureDataConnection += new ConfigureDataConnectionHandler(OnConfigureDataConnection);
			}
		}
		DataConnectionParametersBase OnConfigureDataConnection(string dashboardId, string connectionName, DataConnectionParametersBase connectionParameters) {
			// Requests for other dashboards served by the shared server are ignored; null is also
			// returned when no handler is attached.
			if(dashboardId != this.dashboardId)
				return null;
			DevExpress.DashboardCommon.ConfigureDataConnectionEventHandler handler = (DevExpress.DashboardCommon.ConfigureDataConnectionEventHandler)Events[configureDataConnection];
			if(handler == null)
				return null;
			ConfigureDataConnectionEventArgs args = new ConfigureDataConnectionEventArgs(connectionName, connectionParameters);
			handler(this, args);
			// Returns the parameters from the event arguments, so a handler can change or replace
			// them.
			return args.ConnectionParameters; 
		}
		UserCredentials OnGetUserCredentials(string dashboardId, string providerKey, string serverName, string database) {
			if(dashboardId != this.dashboardId)
				return null;
			ASPxDashboardViewerGetUserCredentialsHandler handler = (ASPxDashboardViewerGetUserCredentialsHandler)Events[getUserCredentials];
			if(handler == null)
				return null;
			ASPxDashboardViewerGetUserCredentialsEventArgs args = new ASPxDashboardViewerGetUserCredentialsEventArgs(providerKey, serverName, database);
			handler(this, args);
			// Maps the handler's UserName and Password into the credentials returned to the
			// server.
			return new UserCredentials() { UserId = args.UserName, Password = args.Password };
		}
		object OnLocalServerLoadDataSource(string dashboardId, string dataSourceName, bool isLoaded, DateTime lastTimeLoaded) {
			if(dashboardId != this.dashboardId)
				return null;
			ASPxDashboardViewerDataLoadingEventHandler handler = (ASPxDashboardViewerDataLoadingEventHandler)Events[dataLoading];
			if(handler == null)
				return null;
			ASPxDashboardViewerDataLoadingEventArgs args = new ASPxDashboardViewerDataLoadingEventArgs(dataSourceName, isLoaded, lastTimeLoaded);
			handler(this, args);
			// Whatever the handler stores in Data becomes the data source; null when no handler is
			// attached.
			return args.Data;
		}
		protected override Type GetLicenseType() {
			return typeof(ASPxDashboardViewer);
		}
		#region IASPxDashboardViewer
		string IASPxDashboardViewer.ClientInstanceName {
			get { return GetClientInstanceName(); }
		}
		DashboardServerData IASPxDashboardViewer.GetDashboardItemData(string itemName) {
			// Returns null when no session exists.
			if(!IsConnected) return null;
			return Server.GetServerItemData(Oid, itemName);
		}
		bool IASPxDashboardViewer.IsViewerCallback {
			get { return IsCallback; }
		}
		DashboardRenderHelper IASPxDashboardViewer.RenderHelper { get { return RenderHelper; } }
		#endregion
	}
}
