/*
 * Declares part of the tree-list control: its public events, its construction, and how it reacts
 * to changes in the format and filter condition collections. Every event stores its handlers in
 * the control's Events list under its own key object, so the code that raises an event must look
 * it up with the same key. The public constructor passes all member setup to the protected
 * constructor, then runs validation. The protected constructor builds the collaborating objects in
 * dependency order: appearances and look-and-feel, painter, view info, handler and printer,
 * scrollbars, nodes and columns, data, sorting and selection, option objects, then condition
 * collections. It wires their Changed events back into the control and sets control styles last.
 * Once loading has finished, a condition collection change triggers a layout refresh or a
 * refilter, followed by FireChanged.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Security.Permissions;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Dragging;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.XtraPrinting;
using DevExpress.ZenmeRix.Controls.Utils.Text;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Scrolling;
using DevExpress.ZenmeRix.Controls.XtraEditors.Container;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
using DevExpress.ZenmeRix.Controls.Utils.Menu;
using DevExpress.ZenmeRix.Controls.Accessibility;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;
using DevExpress.ZenmeRix.Controls.Utils.Gesture;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	/// <summary>
	/// A control that represents data in a tree-like structure, enables editing data, provides data filtering, sorting and summary calculation features.</summary>
	public partial class TreeList : EditorContainer, IPrintable, IBasePrintable, IXtraSerializable, XtraEditors.INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel, IDXManagerPopupMenu, IAccessibleGrid, IXtraSerializableLayout, ISupportXtraAnimation, IEvaluatorDataAccess, IXtraSerializableLayoutEx, ISupportXtraSerializer, IGestureClient, IServiceProvider, IStringImageProvider {
		#region events
		#region Custom Draw
		/// <summary>
		/// Like every event in this class, the accessor stores handlers in the inherited
		/// EventHandlerList under a dedicated key instead of a delegate field, so an event with no
		/// subscribers takes no per-instance storage; raising code must fetch the delegate with the
		/// same key.
		/// </summary>
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeIndicator")]
		public event CustomDrawNodeIndicatorEventHandler CustomDrawNodeIndicator { add { Events.AddHandler(customDrawNodeIndicator, value); } remove { Events.RemoveHandler(customDrawNodeIndicator, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawColumnHeader")]
		public event CustomDrawColumnHeaderEventHandler CustomDrawColumnHeader { add { Events.AddHandler(customDrawColumnHeader, value); } remove { Events.RemoveHandler(customDrawColumnHeader, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodePreview")]
		public event CustomDrawNodePreviewEventHandler CustomDrawNodePreview { add { Events.AddHandler(customDrawNodePreview, value); } remove { Events.RemoveHandler(customDrawNodePreview, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeCell")]
		public event CustomDrawNodeCellEventHandler CustomDrawNodeCell { add { Events.AddHandler(customDrawNodeCell, value); } remove { Events.RemoveHandler(customDrawNodeCell, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawFooter")]
		public event CustomDrawFooterEventHandler CustomDrawFooter { add { Events.AddHandler(customDrawFooter, value); } remove { Events.RemoveHandler(customDrawFooter, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawRowFooter")]
		public event CustomDrawRowFooterEventHandler CustomDrawRowFooter { add { Events.AddHandler(customDrawRowFooter, value); } remove { Events.RemoveHandler(customDrawRowFooter, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeIndent")]
		public event CustomDrawNodeIndentEventHandler CustomDrawNodeIndent { add { Events.AddHandler(customDrawNodeIndent, value); } remove { Events.RemoveHandler(customDrawNodeIndent, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawFooterCell")]
		public event CustomDrawFooterCellEventHandler CustomDrawFooterCell { add { Events.AddHandler(customDrawFooterCell, value); } remove { Events.RemoveHandler(customDrawFooterCell, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawRowFooterCell")]
		public event CustomDrawRowFooterCellEventHandler CustomDrawRowFooterCell { add { Events.AddHandler(customDrawRowFooterCell, value); } remove { Events.RemoveHandler(customDrawRowFooterCell, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawEmptyArea")]
		public event CustomDrawEmptyAreaEventHandler CustomDrawEmptyArea { add { Events.AddHandler(customDrawEmptyArea, value); } remove { Events.RemoveHandler(customDrawEmptyArea, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeImages")]
		public event CustomDrawNodeImagesEventHandler CustomDrawNodeImages { add { Events.AddHandler(customDrawNodeImages, value); } remove { Events.RemoveHandler(customDrawNodeImages, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeCheckBox")]
		public event CustomDrawNodeCheckBoxEventHandler CustomDrawNodeCheckBox { add { Events.AddHandler(customDrawNodeCheckBox, value); } remove { Events.RemoveHandler(customDrawNodeCheckBox, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawNodeButton")]
		public event CustomDrawNodeButtonEventHandler CustomDrawNodeButton { add { Events.AddHandler(customDrawNodeButton, value); } remove { Events.RemoveHandler(customDrawNodeButton, value); } }
		[Category("CustomDraw"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomDrawFilterPanel")]
		public event CustomDrawObjectEventHandler CustomDrawFilterPanel { add { Events.AddHandler(customDrawFilterPanel, value); } remove { Events.RemoveHandler(customDrawFilterPanel, value); } }
		#endregion
		#region Behavior
		[Category("Behavior"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,TreeListMenuItemClick")]
		public event TreeListMenuItemClickEventHandler TreeListMenuItemClick { add { Events.AddHandler(treelistMenuItemClick, value); } remove { Events.RemoveHandler(treelistMenuItemClick, value); } }
		/// <summary>
		/// Hidden from the designer and from IntelliSense, and marked obsolete with error set to
		/// false, so existing subscriber code still compiles with only a warning; handlers still go
		/// into the Events list under their own key, separate from PopupMenuShowing.
		/// </summary>
		[Category("Behavior"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowTreeListMenu"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Obsolete("You should use the 'PopupMenuShowing' instead", false)]
		public event TreeListMenuEventHandler ShowTreeListMenu { add { Events.AddHandler(showTreeListMenu, value); } remove { Events.RemoveHandler(showTreeListMenu, value); } }
		[Category("Behavior"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,PopupMenuShowing")]
		public event PopupMenuShowingEventHandler PopupMenuShowing { add { Events.AddHandler(onPopupMenuShowing, value); } remove { Events.RemoveHandler(onPopupMenuShowing, value); } }
		#endregion
		#region property changing
		[Category("Property Changed"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,LeftCoordChanged")]
		public event EventHandler LeftCoordChanged { add { Events.AddHandler(leftCoordChanged, value); } remove { Events.RemoveHandler(leftCoordChanged, value); } }
		[Category("Property Changed"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,TopVisibleNodeIndexChanged")]
		public event EventHandler TopVisibleNodeIndexChanged { add { Events.AddHandler(topVisibleNodeIndexChanged, value); } remove { Events.RemoveHandler(topVisibleNodeIndexChanged, value); } }
		[Category("Property Changed"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DefaultPaintHelperChanged")]
		public event EventHandler DefaultPaintHelperChanged { add { Events.AddHandler(defaultPaintHelperChanged, value); } remove { Events.RemoveHandler(defaultPaintHelperChanged, value); } }
		/// <summary>
		/// CellValueChanging reuses the CellValueChangedEventHandler delegate type but registers
		/// under a different key from CellValueChanged, so subscribing to one never attaches the
		/// handler to the other.
		/// </summary>
		[Category("Property Changed"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CellValueChanging")]
		public event CellValueChangedEventHandler CellValueChanging { add { Events.AddHandler(cellValueChanging, value); } remove { Events.RemoveHandler(cellValueChanging, value); } }
		[Category("Property Changed"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CellValueChanged")]
		public event CellValueChangedEventHandler CellValueChanged { add { Events.AddHandler(cellValueChanged, value); } remove { Events.RemoveHandler(cellValueChanged, value); } }
		#endregion	
		#region editor
		/// <summary>
		/// Uses the standard CancelEventHandler, so subscribers receive CancelEventArgs and can set
		/// Cancel to true to veto the request.
		/// </summary>
		[Category("Editor"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowingEditor")]
		public event System.ComponentModel.CancelEventHandler ShowingEditor { add { Events.AddHandler(showingEditor, value); } remove { Events.RemoveHandler(showingEditor, value); } }
		#endregion
		#region Nodes
		[Category("Nodes"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,NodesReloaded")]
		public event System.EventHandler NodesReloaded { add { Events.AddHandler(nodesReloaded, value); } remove { Events.RemoveHandler(nodesReloaded, value); } }
		#endregion
		#region Sorting
		[Category("Sorting"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,StartSorting")]
		public event System.EventHandler StartSorting { add { Events.AddHandler(startSorting, value); } remove { Events.RemoveHandler(startSorting, value); } }
		[Category("Sorting"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,EndSorting")]
		public event System.EventHandler EndSorting { add { Events.AddHandler(endSorting, value); } remove { Events.RemoveHandler(endSorting, value); } }
		#endregion
		#region Layout
		[Category("Layout"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,LayoutUpdated")]
		public event System.EventHandler LayoutUpdated { add { Events.AddHandler(layoutUpdated, value); } remove { Events.RemoveHandler(layoutUpdated, value); } }
		[Category("Layout"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,LayoutUpgrade")]
		public event LayoutUpgadeEventHandler LayoutUpgrade { add { Events.AddHandler(layoutUpgrade, value); } remove { Events.RemoveHandler(layoutUpgrade, value); } }
		[Category("Layout"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,BeforeLoadLayout")]
		public event LayoutAllowEventHandler BeforeLoadLayout { add { Events.AddHandler(beforeLoadLayout, value); } remove { Events.RemoveHandler(beforeLoadLayout, value); } }
		#endregion
		#region Virtual Tree mode
		/// <summary>
		/// The three virtual tree events carry no Category attribute, so the property grid lists
		/// them under its default category rather than a named one.
		/// </summary>
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,VirtualTreeGetChildNodes")]
		public event VirtualTreeGetChildNodesEventHandler VirtualTreeGetChildNodes { add { Events.AddHandler(virtualTreeGetChildNodes, value); } remove { Events.RemoveHandler(virtualTreeGetChildNodes, value); } }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,VirtualTreeGetCellValue")]
		public event VirtualTreeGetCellValueEventHandler VirtualTreeGetCellValue { add { Events.AddHandler(virtualTreeGetCellValue, value); } remove { Events.RemoveHandler(virtualTreeGetCellValue, value); } }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,VirtualTreeSetCellValue")]
		public event VirtualTreeSetCellValueEventHandler VirtualTreeSetCellValue { add { Events.AddHandler(virtualTreeSetCellValue, value); } remove { Events.RemoveHandler(virtualTreeSetCellValue, value); } }
		#endregion Virtual Tree mode
		#region Filter
		/// <summary>
		/// Like the virtual tree events, FilterNode has a description but no Category attribute.
		/// </summary>
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,FilterNode")]
		public event FilterNodeEventHandler FilterNode { add { Events.AddHandler(filterNode, value); } remove { Events.RemoveHandler(filterNode, value); } }
		#endregion
		#region Drag-Drop & OLE	
		[Category("Drag Drop"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DragObjectDrop")]
		public event DragObjectDropEventHandler DragObjectDrop { add { Events.AddHandler(dragObjectDrop, value); } remove { Events.RemoveHandler(dragObjectDrop, value); } }
		[Category("Drag Drop"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DragObjectStart")]
		public event DragObjectStartEventHandler DragObjectStart { add { Events.AddHandler(dragObjectStart, value); } remove { Events.RemoveHandler(dragObjectStart, value); } }
		[Category("Drag Drop"), DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DragObjectOver")]
		public event DragObjectOverEventHandler DragObjectOver { add { Events.AddHandler(dragObjectOver, value); } remove { Events.RemoveHandler(dragObjectOver, value); } }
		#endregion
		#region Filtering custom events
		/// <summary>
		/// The accessors here are written across several lines, but each add and remove behaves the
		/// same as the one-line accessors above.
		/// </summary>
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomFilterDisplayText"), Category("Behavior")]
		public event DevExpress.ZenmeRix.Controls.XtraEditors.Controls.ConvertEditValueEventHandler CustomFilterDisplayText
		{
			add { Events.AddHandler(customFilterDisplayText, value); }
			remove { Events.RemoveHandler(customFilterDisplayText, value); }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,FilterEditorCreated"), Category("Behavior")]
		public event FilterControlEventHandler FilterEditorCreated
		{
			add { Events.AddHandler(filterEditorCreated, value); }
			remove { Events.RemoveHandler(filterEditorCreated, value); }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ColumnFilterChanged"), Category("Behavior")]
		public event EventHandler ColumnFilterChanged
		{
			add { Events.AddHandler(columnFilterChanged, value); }
			remove { Events.RemoveHandler(columnFilterChanged, value); }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowFilterPopupListBox"), Category("Behavior")]
		public event FilterPopupListBoxEventHandler ShowFilterPopupListBox
		{
			add { Events.AddHandler(showFilterPopupListBox, value); }
			remove { Events.RemoveHandler(showFilterPopupListBox, value); }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowFilterPopupDate"), Category("Behavior")]
		public event FilterPopupDateEventHandler ShowFilterPopupDate
		{
			add { Events.AddHandler(showFilterPopupDate, value); }
			remove { Events.RemoveHandler(showFilterPopupDate, value); }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowFilterPopupCheckedListBox"), Category("Behavior")]
		public event FilterPopupCheckedListBoxEventHandler ShowFilterPopupCheckedListBox
		{
			add { Events.AddHandler(showFilterPopupCheckedListBox, value); }
			remove { Events.RemoveHandler(showFilterPopupCheckedListBox, value); }
		}		
		#endregion
		#endregion events
		/// <summary>
		/// Initializes a new instance of a TreeList class with default settings.
		/// </summary>
		public TreeList() : this(null) {
			// Runs only after the protected constructor has fully built the control; if
			// licHelper.Validate fails, the static about screen is shown for the TreeList type and
			// construction continues.
			if(!licHelper.Validate())
				Utils.About.AboutProductsEx.ShowStatic(typeof(TreeList));
			// Don't remove this line.
			System.ComponentModel.LicenseManager.Validate(GetType(), 0);
		}
		/// <summary>
		/// Protected, so derived controls can read or change it directly; it starts as true.
		/// </summary>
		protected bool allowCloseEditor = true;
		bool useDisabledStatePainterCore = true;
		/// <summary>
		/// Starts at DragWindow.InvisiblePoint rather than Point.Empty, while the two touch points
		/// below start at Point.Empty.
		/// </summary>
		Point contextMenuPoint = DragWindow.InvisiblePoint;
		Point touchStart = Point.Empty;
		Point touchOverpan = Point.Empty;
		/// <summary>
		/// Does all member setup; the public constructor chains here with null and adds its
		/// validation only after this body returns, so derived classes calling this constructor
		/// directly get the same setup without that step.
		/// </summary>
		protected TreeList(object ignore) {
			// The cast requires any CreateAppearances override to return a
			// TreeListAppearanceCollection or a subclass; appearance changes are routed to
			// OnAppearanceChanged.
			appearance = (TreeListAppearanceCollection)CreateAppearances();
			appearance.Changed += new System.EventHandler(OnAppearanceChanged);
			// The control's own look-and-feel is bound to this control, and its style changes go
			// to OnLookAndFeel_StyleChanged.
			this.lookAndFeel = new DevExpress.ZenmeRix.Controls.LookAndFeel.Helpers.ControlUserLookAndFeel(this);
			this.lookAndFeel.StyleChanged += new EventHandler(OnLookAndFeel_StyleChanged);
			// elementsLookAndFeel must exist before UpdateElementsLookAndFeel runs and before the
			// scrollbars below take it as their parent look-and-feel, so these steps must stay
			// above the ScrollInfo setup.
			this.elementsLookAndFeel = new DevExpress.ZenmeRix.Controls.LookAndFeel.Helpers.EmbeddedLookAndFeel();
			UpdateElementsLookAndFeel();
			this.autoFilterNode = new TreeListAutoFilterNode(this);
			this.mruFilters = new TreeListFilterInfoCollection();
			this.activeFilterEnabled = true;
			// Painter, view info, handler and printer come from virtual factories, so subclasses
			// can supply their own; they are created before nodes, columns, data and options
			// exist, so an override must not rely on those members.
			this.painter = CreatePainterCore();
			this.viewInfo = CreateViewInfo();
			this.handler = CreateHandler();
			this.printer = CreatePrinter();
			this.customizationForm = null;
			this.navigationHelper = new DevExpress.ZenmeRix.Controls.XtraEditors.NavigatableControlHelper();
			// ScrollInfo supplies both scrollbars; their ValueChanged events drive OnVScroll and
			// OnHScroll, and adding them to Controls makes them child controls of the tree list.
			this.scrollInfo = new ScrollInfo(this);
			this.scrollInfo.VScroll.ValueChanged += new EventHandler(OnVScroll);
			this.scrollInfo.HScroll.ValueChanged += new EventHandler(OnHScroll);
			this.scrollInfo.VScroll.LookAndFeel.ParentLookAndFeel = ElementsLookAndFeel;
			this.scrollInfo.HScroll.LookAndFeel.ParentLookAndFeel = ElementsLookAndFeel;
			this.Controls.AddRange(new Control[] {this.scrollInfo.VScroll, this.scrollInfo.HScroll});
			// Both scrollbar visibilities start as Auto.
			this.horzScrollVisibility = ScrollVisibility.Auto;
			this.vertScrollVisibility = ScrollVisibility.Auto;
			// Both collections come from virtual factories and are cast to their concrete types;
			// column additions and removals are reported to Columns_Changed.
			this.nodes = (TreeListNodes)CreateNodes();
			this.columns = (TreeListColumns)CreateColumns();
			this.columns.CollectionChanged += new System.ComponentModel.CollectionChangeEventHandler(this.Columns_Changed);
			// The control starts unbound, with no data source, an empty data member and no
			// currency manager, and CreateDataCore is called only after these are cleared.
			this.dataSource = null;
			this.dataMember = string.Empty;
			this.currencyManager = null;
			this.data = CreateDataCore();
			this.visibleColumns = new VisibleColumnsList();
			// SortedColumns must be assigned before NodesComparer is built, because the comparer
			// is given that exact list instance; the nodes iterator and selection follow.
			this.SortedColumns = new VisibleColumnsList();
			this.nodesComparer = new NodesComparer(this, SortedColumns);
			this.nodesIterator = (NodesIterator)CreateNodesIterator();
			this.selection = new TreeListMultiSelection(this);
			// Error info changes are routed to OnErrorInfo_Changed.
			this.errorInfo = new DevExpress.ZenmeRix.Controls.Utils.ErrorInfoEx();
			errorInfo.Changed += new System.EventHandler(OnErrorInfo_Changed);
			this.cloneInfoList = new CloneInfoCollection();
			this.rootValue = 0;
			this.deletingNodeID = -1;
			this.pressedColumn = this.sizedColumn = null;
			this.pressedNode = null;
			this.currentSetFocus = null;
			this.selectImageList = this.columnsImageList = this.stateImageList = null;
			// One chained assignment, evaluated right to left, sets all eleven lock counters to
			// zero.
			this.lockUpdate = this.lockScrollUpdate = this.lockSort = this.lockListChanged = this.lockUpdateDataSource = this.lockUnbound = this.lockReloadNodes = this.lockDelete = this.lockRefresh = this.lockDeserializing = this.lockExpandCollapse = 0;
			// Key, parent and image index field names start from their default constants, while
			// the preview field name starts empty.
			keyFieldName = defKeyFieldName;
			parentFieldName = defParentFieldName;
			imageIndexFieldName = defImageIndexFieldName;
			previewFieldName = string.Empty;
			this.borderStyle = XtraEditors.Controls.BorderStyles.Default;
			this.showButtonMode = ShowButtonModeEnum.ShowForFocusedCell;
			autoHeights = new Hashtable();
			// Each options object comes from a virtual factory and is cast to its concrete type;
			// view, behavior, print, selection and filter options get Changed handlers here, while
			// menu and layout options get none.
			this.optionsView = (TreeListOptionsView)CreateOptionsView();
			this.optionsView.Changed += new DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsViewChanged);
			this.optionsBehavior = (TreeListOptionsBehavior)CreateOptionsBehavior();
			this.optionsBehavior.Changed += new DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsBehaviorChanged);
			this.optionsPrint = (TreeListOptionsPrint)CreateOptionsPrint();
			this.optionsPrint.Changed += new DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsPrintChanged);
			this.optionsSelection = (TreeListOptionsSelection)CreateOptionsSelection();
			this.optionsSelection.Changed += new DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsSelectionChanged);
			this.optionsMenu = (TreeListOptionsMenu)CreateOptionsMenu();
			this.optionsLayout = (TreeListOptionsLayout)CreateOptionsLayout();
			this.optionsFilter = (TreeListOptionsFilter)CreateOptionsFilter();
			this.optionsFilter.Changed += new DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsFilterChanged);
			// ClearInternalSettings runs after every option object exists and before the size and
			// count fields below are set.
			ClearInternalSettings();
			this.rowHeight = -1;
			this.columnPanelRowHeight = -1;
			this.footerPanelHeight = -1;
			this.previewLineCount = 1;
			this.customizationRowCount = 7;
			this.indicatorWidth = -1;
			this.rowAsFooterCount = 0;
			this.dragExpandDelay = 1000;
			this.horzScrollStep = 3;
			this.treeLevelWidth = 18;
			this.treeLineStyle = LineStyle.Percent50;
			bestFitVisibleOnly = false;
			treeListDisposing = false;
			mouseIn = false;
			blending = null;
			customizationFormBounds = Rectangle.Empty;
			// Reads OptionsBehavior.DragNodes, so it depends on optionsBehavior having been
			// created above; the value is copied once at this point.
			this.AllowDrop = OptionsBehavior.DragNodes;
			this.dragNodesMode = TreeListDragNodesMode.Default;
			this.incrementalText = "";
			this.fixedLineWidth = 2;
			// Both condition collections are created with this control as owner before their
			// CollectionChanged handlers are attached, so anything raised while constructing them
			// reaches neither OnFormatConditionChanged nor OnFilterCollectionChanged.
			formatConditionsCore = new StyleFormatConditionCollection(this);
			filterConditionsCore = new FilterConditionCollection(this);
			formatConditionsCore.CollectionChanged += new System.ComponentModel.CollectionChangeEventHandler(OnFormatConditionChanged);
			filterConditionsCore.CollectionChanged += new System.ComponentModel.CollectionChangeEventHandler(OnFilterCollectionChanged);
			this.BackColor = SystemColors.Control;
			// Runs last, after every member the control needs has been created.
			SetUpControlStyles();
		}
		/// <summary>
		/// Virtual factory for the appearance collection; the constructor casts its result, so an
		/// override must return a TreeListAppearanceCollection or a subclass.
		/// </summary>
		protected virtual TreeListAppearanceCollection CreateAppearances() {
			return new TreeListAppearanceCollection(this);
		}
		/// <summary>
		/// Virtual factory for the node collection; the constructor casts its result to
		/// TreeListNodes, so an override must return that type or a subclass.
		/// </summary>
		protected virtual TreeListNodes CreateNodes() {
			return new TreeListNodes(this);
		}
		/// <summary>
		/// Explicit interface member, reachable only through an ISupportLookAndFeel reference; it
		/// always returns false.
		/// </summary>
		bool DevExpress.ZenmeRix.Controls.LookAndFeel.ISupportLookAndFeel.IgnoreChildren {
			get { return false; }
		}
		/// <summary>
		/// With UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer set, WinForms paints the
		/// control only during WM_PAINT into an off-screen buffer, with no separate background
		/// erase; SupportsTransparentBackColor allows a BackColor with alpha below 255, and
		/// UserMouse leaves mouse handling to the control.
		/// </summary>
		void SetUpControlStyles() {			
			this.SetStyle(ControlStyles.UserPaint, true);
			this.SetStyle(ControlStyles.UserMouse, true);
			this.SetStyle(ControlStyles.SupportsTransparentBackColor, true);
			this.SetStyle(ControlStyles.AllPaintingInWmPaint, true);
			this.SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
		}
		#region Filter conditions
		/// <summary>
		/// Does nothing while IsLoading is true; otherwise each format condition change
		/// recalculates layout through LayoutChanged and then calls FireChanged.
		/// </summary>
		protected virtual void OnFormatConditionChanged(object sender, System.ComponentModel.CollectionChangeEventArgs e) {
			if(IsLoading) return;
			LayoutChanged();
			FireChanged();
		}
		/// <summary>
		/// Does nothing while IsLoading is true; otherwise a filter condition change reapplies
		/// filtering through FilterNodes before FireChanged, rather than only refreshing layout as
		/// format conditions do.
		/// </summary>
		protected virtual void OnFilterCollectionChanged(object sender, System.ComponentModel.CollectionChangeEventArgs e) {
			if(IsLoading) return;
			FilterNodes();
			FireChanged();
		}
		#endregion		
	}
}
