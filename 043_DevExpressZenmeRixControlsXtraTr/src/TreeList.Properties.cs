/*
 * This part of the TreeList control handles window messages, tears the control down on disposal,
 * and defines most of its designer-visible data, appearance and behavior properties. Most setters
 * follow one pattern: normalize or clamp the incoming value, return early if it equals the current
 * one, store it, optionally set ViewInfo.RC.NeedsRestore, and then call LayoutChanged so the view
 * is rebuilt. The key, parent and image-index field-name setters call ServiceColumnChanged instead
 * of LayoutChanged. Dispose relies on the same handlers and owned objects that these properties
 * read, unsubscribing events before disposing their sources.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Security.Permissions;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Navigation;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.Utils.Text;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
using DevExpress.ZenmeRix.Controls.Utils.Serializing.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Localization;
using DevExpress.ZenmeRix.Controls.Utils.Localization.Internal;
using DevExpress.ZenmeRix.Controls.XtraEditors.Internal;
using DevExpress.ZenmeRix.Controls.Data.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.ZenmeRix.Controls.XtraEditors.Design;
using DevExpress.ZenmeRix.Controls.Utils.CodedUISupport;
using DevExpress.ZenmeRix.Controls.XtraEditors.Container;
using DevExpress.ZenmeRix.Controls.XtraPrinting;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes.Operations;
using DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Handler;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Internal;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Registrator;
using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Helpers;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Accessibility;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Painter;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.Utils.Menu;
using DevExpress.ZenmeRix.Controls.Utils.Gesture;
using DevExpress.ZenmeRix.Controls.Utils.Design.UITools;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Data;
using DevExpress.ZenmeRix.Controls.Utils.About;
using DevExpress.ZenmeRix.Controls.Data;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Layout;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Text.StringPainting;
using DevExpress.ZenmeRix.Controls.XtraEditors.Filtering;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Localization;
using DevExpress.ZenmeRix.Controls.Printing.Native;
using DevExpress.ZenmeRix.Controls.Printing.Native.Links;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Filtering;
using DevExpress.ZenmeRix.Controls.LookAndFeel;

#pragma warning disable 1591
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	#region TreeList
	/// <summary>
	/// Represents data in a tree-like structure, enables editing data, provides data filtering, sorting and summary calculation features.
	/// </summary>
	[Description("Represents data in a tree-like structure, enables editing data, provides data filtering, sorting and summary calculation features."),
Designer("DevExpress.ZenmeRix.Controls.XtraTreeList.Design.TreeListDesigner, DevExpress.ZenmeRix.Controls.XtraTreeList.v6.3.Design", typeof(IDesigner)),
ToolboxItem(true), ToolboxTabName("DX.12.2: Data"), DefaultProperty("Nodes"), DefaultEvent("FocusedNodeChanged"),
Docking(DockingBehavior.Ask)
]
	public partial class TreeList : ZenmeRix.Controls.XtraEditors.Container.EditorContainer, IPrintable, IBasePrintable, IXtraSerializable, ZenmeRix.Controls.XtraEditors.INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel, IDXManagerPopupMenu, DevExpress.ZenmeRix.Controls.Accessibility.IAccessibleGrid, IXtraSerializableLayout, ISupportXtraAnimation, IEvaluatorDataAccess, IXtraSerializableLayoutEx, ISupportXtraSerializer, IGestureClient, IServiceProvider, IStringImageProvider {
		/// <summary>
		/// The gesture helper is created lazily on the first message of any kind, so it exists
		/// before touchHelper.WndProc is consulted below. The keyboard message is recorded, and the
		/// editor is possibly opened, before the gesture check. When the gesture helper reports the
		/// message as handled, the method returns early, skipping both base processing and the
		/// Coded UI hook.
		/// </summary>
		protected override void WndProc(ref Message m) {
			if(touchHelper == null) touchHelper = new GestureHelper(this);
			lastKeyboardMessage = XtraEditors.Senders.BaseSender.SaveMessage(ref m, lastKeyboardMessage);
			if(XtraEditors.Senders.BaseSender.RequireShowEditor(ref m)) ShowEditor();
			if(touchHelper.WndProc(ref m)) return;
			base.WndProc(ref m);
			CodedUISupport.CodedUIMessagesHandler.ProcessCodedUIMessage(ref m, this);
		}
		/// <summary>
		/// The treeListDisposing flag is written on every call, including finalizer-style calls
		/// with disposing false, so TreeListDisposing mirrors the argument of the most recent call.
		/// The IsDisposed guard keeps a second Dispose from repeating the teardown. Each event
		/// handler is detached before, or independently of, disposing its source. base.Dispose runs
		/// in every case.
		/// </summary>
		protected override void Dispose(bool disposing) {
			treeListDisposing = disposing;
			if(disposing && !IsDisposed) {
				DestroyCustomization();
				Data.Dispose();
				this.CurrencyManager = null;
				lookAndFeel.StyleChanged -= new EventHandler(OnLookAndFeel_StyleChanged);
				lookAndFeel.Dispose();
				elementsLookAndFeel.Dispose();
				appearance.Changed -= new EventHandler(OnAppearanceChanged);
				columns.CollectionChanged -= new CollectionChangeEventHandler(Columns_Changed);
				scrollInfo.VScroll.ValueChanged -= new EventHandler(OnVScroll);
				scrollInfo.HScroll.ValueChanged -= new EventHandler(OnHScroll);
				errorInfo.Changed -= new EventHandler(OnErrorInfo_Changed);
				errorInfo.ClearErrors();
				cloneInfoList.Clear();
				optionsView.Changed -= new Utils.Controls.BaseOptionChangedEventHandler(OnOptionsViewChanged);
				optionsBehavior.Changed -= new Utils.Controls.BaseOptionChangedEventHandler(OnOptionsBehaviorChanged);
				optionsPrint.Changed -= new Utils.Controls.BaseOptionChangedEventHandler(OnOptionsPrintChanged);
				optionsSelection.Changed -= new Utils.Controls.BaseOptionChangedEventHandler(OnOptionsSelectionChanged);
				printer.Dispose();
				viewInfo.Dispose();
				painter.Dispose();
				handler.Dispose();
				VisibleColumns.Clear();
				Columns.Clear();
				ClearAutoHeights();
				DestroyDragArrows();
				MRUFilterPopup = null;
				FilterPopup = null;
			}
			base.Dispose(disposing);
		}
		/// <summary>
		/// Opens the product's About form for the TreeList type. It is static, so no instance is
		/// needed.
		/// </summary>
		public static void About() {
			AboutForm.Show(typeof(TreeList), ProductKind.DXperienceEnterprise, ProductInfoStage.Registered);
		}
		/// <summary>
		/// Public, overridable wrapper that exposes the protected
		/// Control.AccessibilityNotifyClients to other classes.
		/// </summary>
		public virtual void AccessibleNotifyClients(AccessibleEvents accEvent, int objectId, int childId) {
			AccessibilityNotifyClients(accEvent, objectId, childId);
		}
		/// <summary>
		/// When DXAccessible is not a TreeListControlAccessible (including null), the standard
		/// Control lookup is used. Otherwise the lookup is delegated with a child id of -1.
		/// </summary>
		protected override System.Windows.Forms.AccessibleObject GetAccessibilityObjectById(int objectId) {
			TreeListControlAccessible accessible = DXAccessible as TreeListControlAccessible;
			if(accessible == null) return base.GetAccessibilityObjectById(objectId);
			return accessible.GetAccessibleObjectById(objectId, -1);
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DataSource"),
		AttributeProvider(typeof(IListSource)), Category("Data"), DefaultValue(null)]
	public object DataSource {
			get { return dataSource; }
			set {
				if(DataSource == value) return;
				dataSource = value;
				UpdateDataSourceOnChangeDataSource();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DataMember"),
		Localizable(true), Editor("System.Windows.Forms.Design.DataMemberListEditor, System.Design", typeof(System.Drawing.Design.UITypeEditor)), Category("Data"), DefaultValue("")]
	public string DataMember {
			get { return dataMember; }
			set {
				if(value == null) value = string.Empty;
				if(DataMember == value) return;
				dataMember = value;
				UpdateDataSourceOnChangeDataSource();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,RootValue"),
		Localizable(true), Category("Data"), DefaultValue(0), XtraSerializableProperty(), Editor(typeof(Utils.Editors.UIObjectEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public object RootValue {
			get { return rootValue; }
			set { rootValue = value; }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,StateImageList"),
		DefaultValue(null), Category("Appearance"), TypeConverter(typeof(ImageCollectionImagesConverter))]
		public object StateImageList {
			get { return stateImageList; }
			set { 
				if(StateImageList == value) return;
				stateImageList = value;
				this.ViewInfo.RC.NeedsRestore = true;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,SelectImageList"),
		DefaultValue(null), Category("Appearance"), TypeConverter(typeof(ImageCollectionImagesConverter))]
		public object SelectImageList {
			get { return selectImageList; }
			set {
				if(SelectImageList == value) return;
				selectImageList = value;
				this.ViewInfo.RC.NeedsRestore = true;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ColumnsImageList"),
		DefaultValue(null), Category("Appearance"), TypeConverter(typeof(ImageCollectionImagesConverter))]
		public object ColumnsImageList {
			get { return  columnsImageList; }
			set { 
				if(ColumnsImageList == value) return;
				columnsImageList = value;						
				this.ViewInfo.RC.NeedsRestore = true;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ImageIndexFieldName"),
		DefaultValue("ImageIndex"), Category("Data"), TypeConverter("DevExpress.ZenmeRix.Controls.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.ZenmeRix.Controls.XtraTreeList.v6.3.Design"), XtraSerializableProperty()]
		public string ImageIndexFieldName {
			get { return imageIndexFieldName; }
			set {
				if(value == null) value = String.Empty;
				if(ImageIndexFieldName != value) {
					imageIndexFieldName = value;
					ServiceColumnChanged(ServiceColumnEnum.ImageIndexFieldName, ImageIndexFieldName);
				}
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,KeyFieldName"),
		XtraSerializableProperty(), Category("Data"), DefaultValue("ID"), TypeConverter("DevExpress.ZenmeRix.Controls.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.ZenmeRix.Controls.XtraTreeList.v6.3.Design")]
		public string KeyFieldName {
			get { return keyFieldName; }
			set {
				if(value == null) 
					value = String.Empty;
				if(KeyFieldName != value) {
					keyFieldName = value;
					ServiceColumnChanged(ServiceColumnEnum.KeyFieldName, KeyFieldName);
				}
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ParentFieldName"),
		DefaultValue("ParentID"), XtraSerializableProperty(), Category("Data"), TypeConverter("DevExpress.ZenmeRix.Controls.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.ZenmeRix.Controls.XtraTreeList.v6.3.Design")]
		public string ParentFieldName {
			get { return parentFieldName; }
			set {
				if(value == null) value = String.Empty;
				if(ParentFieldName != value) {
					parentFieldName = value;
					ServiceColumnChanged(ServiceColumnEnum.ParentFieldName, ParentFieldName);
				}
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,PreviewFieldName"),
		Category("Data"), DefaultValue(""), XtraSerializableProperty(), TypeConverter("DevExpress.ZenmeRix.Controls.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.ZenmeRix.Controls.XtraTreeList.v6.3.Design")]
		public string PreviewFieldName {
			get { return previewFieldName; }
			set {
				if(value == null) 
					value = String.Empty;
				if(PreviewFieldName != value) {
					previewFieldName = value;
					LayoutChanged();
				}
			}
		}
		/// <summary>
		/// The ComponentModel serializer finds private ShouldSerialize&lt;PropertyName&gt; methods
		/// by name. This one asks the options object itself whether it differs from its defaults.
		/// </summary>
		bool ShouldSerializeOptionsView() { return OptionsView.ShouldSerializeCore(this); }				
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsView"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue)]
		public TreeListOptionsView OptionsView { get { return optionsView; } }
		bool ShouldSerializeOptionsSelection() { return OptionsSelection.ShouldSerializeCore(this); }		
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsSelection"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue)]
		public TreeListOptionsSelection OptionsSelection { get { return optionsSelection; } }
		bool ShouldSerializeOptionsBehavior() { return OptionsBehavior.ShouldSerializeCore(this); }		
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsBehavior"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue)]
		public TreeListOptionsBehavior OptionsBehavior { get { return optionsBehavior; } }
		bool ShouldSerializeOptionsPrint() { return OptionsPrint.ShouldSerializeCore(this); }				
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsPrint"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue)]
		public TreeListOptionsPrint OptionsPrint { get { return optionsPrint; } }
		bool ShouldSerializeOptionsMenu() { return OptionsMenu.ShouldSerializeCore(this); }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsMenu"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue)]
		public TreeListOptionsMenu OptionsMenu { get { return optionsMenu; } }
		bool ShouldSerializeOptionsLayout() { return OptionsLayout.ShouldSerializeCore(this); }		
		/// <summary>
		/// Unlike the neighboring options properties, OptionsLayout carries no
		/// XtraSerializableProperty attribute.
		/// </summary>
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsLayout"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Options")]
		public OptionsLayoutTreeList OptionsLayout { get { return optionsLayout; } }
		bool ShouldSerializeOptionsFilter() { return OptionsFilter.ShouldSerializeCore(this); }		
		/// <summary>
		/// OptionsFilter also carries no XtraSerializableProperty attribute, although its
		/// ShouldSerialize method follows the same pattern as the others.
		/// </summary>
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,OptionsFilter"),
		Category("Options"), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TreeListOptionsFilter OptionsFilter { get { return optionsFilter; } }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,BorderStyle"),
		DefaultValue(DevExpress.ZenmeRix.Controls.XtraEditors.Controls.BorderStyles.Default), Category("Appearance"), XtraSerializableProperty()]
		public ZenmeRix.Controls.XtraEditors.Controls.BorderStyles BorderStyle {
			get { return borderStyle; }
			set {
				if(BorderStyle == value) return; 
				borderStyle = value;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ShowButtonMode"),
		DefaultValue(ShowButtonModeEnum.ShowForFocusedCell), Category("Appearance"), Localizable(true), XtraSerializableProperty()]
		public ShowButtonModeEnum ShowButtonMode {
			get { return showButtonMode; }
			set {
				if(ShowButtonMode == value) return;
				showButtonMode = value;
				LayoutChanged();
			}
		}		
		/// <summary>
		/// Obsolete placeholder: reads always return -1 and writes are discarded. The attributes
		/// hide it from the property grid, the editor's member list and designer serialization.
		/// </summary>
		[Obsolete,
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int GroupButtonSize {
			get { return -1; }
			set { }
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,IndicatorWidth"),
		DefaultValue(-1), Category("Appearance"), XtraSerializableProperty()]
		public virtual int IndicatorWidth {
			get { return indicatorWidth; }
			set {
				if(value < 4) value = -1;
				if(IndicatorWidth == value) return;
				indicatorWidth = value;	
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,PreviewLineCount"),
		XtraSerializableProperty(), Localizable(true), Category("Appearance"), DefaultValue(1)]
		public int PreviewLineCount {
			get { return previewLineCount; }
			set {
				if(value < 1) value = 1;
				if(value > 10) value = 10;
				if(PreviewLineCount != value) {
					previewLineCount = value;
					LayoutChanged();
				}
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,CustomizationRowCount"),
		DefaultValue(7), XtraSerializableProperty(), Localizable(true), Category("Appearance")]
		public int CustomizationRowCount {
			get { return customizationRowCount; }
			set {
				if(value < 3) value = 3;
				if(value > 30) value = 30;
				if(customizationRowCount != value) {
					customizationRowCount = value;
					if(CustomizationForm != null)
						CustomizationForm.UpdateSize();
				}
			}
		}
		/// <summary>
		/// Lower bound used by CheckRowHeight. It is virtual, so derived controls can change the
		/// floor.
		/// </summary>
		protected virtual int MinRowHeight { get { return 8; } }
		/// <summary>
		/// Raises any value below MinRowHeight to MinRowHeight, except -1, which passes through
		/// unchanged. With the base floor of 8: 5 becomes 8, -3 becomes 8, -1 stays -1, and 20
		/// stays 20.
		/// </summary>
		internal int CheckRowHeight(int value) {
			if(value < MinRowHeight && value != -1)
				value = MinRowHeight;
				return value;
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,RowHeight"),
		XtraSerializableProperty(), DefaultValue(-1), Localizable(true), Category("Appearance")]
		public int RowHeight {
			get { return rowHeight; }
			set {
				value = CheckRowHeight(value);
				if(RowHeight == value) return;
				rowHeight = value;
				this.viewInfo.RC.NeedsRestore = true;
				ClearAutoHeights();
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,ColumnPanelRowHeight"),
		XtraSerializableProperty(), DefaultValue(-1), Localizable(true), Category("Appearance")]
		public virtual int ColumnPanelRowHeight {
			get { return columnPanelRowHeight; }
			set {
				if(value < -1) value = -1;
				if(ColumnPanelRowHeight  != value) {
					columnPanelRowHeight = value;
					this.viewInfo.RC.NeedsRestore = true;
					LayoutChanged();
				}
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,FooterPanelHeight"),
		XtraSerializableProperty(), DefaultValue(-1), Category("Appearance")]
		public virtual int FooterPanelHeight {
			get { return footerPanelHeight; }
			set {
				if(value < -1) value = -1;
				if(FooterPanelHeight == value) return;
				footerPanelHeight = value;
				this.ViewInfo.RC.NeedsRestore = true;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,DragExpandDelay"),
		Localizable(true), DefaultValue(1000),  XtraSerializableProperty(), Category("Behavior")]
		public int DragExpandDelay {
			get { return dragExpandDelay; }
			set {
				if(value < 5)
					value = 5;
				if(value > 4000)
					value = 4000;
				dragExpandDelay = value;
			}
		}
		[Browsable(false)]
		public TreeListCustomizationForm CustomizationForm { get { return customizationForm; } }
		[Browsable(false)]
		public TreeListNodesIterator NodesIterator { get { return nodesIterator; } }
		[Browsable(false)]
		public Painter.TreeListPainter Painter { get { return painter; } }
		[Browsable(false)]
		public TreeListState State { get {  return Handler.State; } }
		[Browsable(false)]
		public bool IsUnboundMode { get { return this.Data.IsUnboundMode; } }
		/// <summary>
		/// The checks run in a fixed order. The handler state must be Normal or NodePressed. A
		/// focused filter row returns early, governed only by the column's auto-filter permission:
		/// it skips the Editable option, the index range checks and the ShowingEditor event. For
		/// ordinary rows, the row and cell index range checks come before any use of FocusedColumn.
		/// ShowingEditor is raised only after every other check passes, so handlers can veto by
		/// setting cancel. Each read that reaches the end raises the event again.
		/// </summary>
		[Browsable(false)]
		public virtual bool CanShowEditor {
			get {
				if(State != TreeListState.Normal && State != TreeListState.NodePressed) return false;
				if(IsFilterRow(FocusedRowIndex)) {
					if(!IsColumnAllowAutoFilter(FocusedColumn)) return false;
					return true;
				}
				if(!OptionsBehavior.Editable)
					return false;
				if(FocusedRowIndex < 0 || FocusedRowIndex > RowCount - 1 || FocusedCellIndex < 0 || FocusedCellIndex > VisibleColumns.Count - 1)
					return false;
				if(!FocusedColumn.OptionsColumn.AllowEdit)
					return false;
				bool cancel = false;
				if(FocusedColumn.ColumnEdit != null && !FocusedColumn.ColumnEdit.Editable) return false;
				RaiseShowingEditor(ref cancel);
				return !cancel;
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,BestFitVisibleOnly"),
		DefaultValue(false), XtraSerializableProperty(), Category("Behavior"), Localizable(true)]
		public bool BestFitVisibleOnly {
			get { return bestFitVisibleOnly; }
			set {
				bestFitVisibleOnly = value;
			}
		}
		/// <summary>
		/// True only when the control sits on a Form whose Disposing flag is set. It is false when
		/// there is no parent form.
		/// </summary>
		bool TreeListFormDisposing {
			get {
				Form form = FindForm();
				return form != null && form.Disposing;
			}
		}
		[Browsable(false)]
		public bool TreeListDisposing { get { return treeListDisposing; } }
		[Browsable(false)]
		public TreeListMultiSelection Selection { get { return selection; } }
		/// <summary>
		/// Delegates to the look-and-feel object, so the designer persists it only when it differs
		/// from its defaults.
		/// </summary>
		bool ShouldSerializeLookAndFeel() { return LookAndFeel.ShouldSerialize(); }		
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,LookAndFeel"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Appearance")]
		public virtual DevExpress.ZenmeRix.Controls.LookAndFeel.UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
		/// <summary>
		/// A second look-and-feel instance, separate from LookAndFeel. Dispose disposes it
		/// alongside the public one.
		/// </summary>
		protected internal DevExpress.ZenmeRix.Controls.LookAndFeel.UserLookAndFeel ElementsLookAndFeel { get { return elementsLookAndFeel; } }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,HorzScrollVisibility"),
		XtraSerializableProperty(), Localizable(true), DefaultValue(ScrollVisibility.Auto), Category("Layout")]
		public virtual ScrollVisibility HorzScrollVisibility {
			get { return horzScrollVisibility; }
			set {
				if(HorzScrollVisibility == value) return;
				horzScrollVisibility = value;
				LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraTreeList.TreeList,HorzScrollStep"),
		DefaultValue(3), XtraSerializableProperty(), Category("Behavior")]
		public int HorzScrollStep {
			get { return horzScrollStep; }
			set {
				value = Math.Min(100, Math.Max(value, 1));
				if(HorzScrollStep == value) return;
				horzScrollStep = value;
				LayoutChanged();
			}
		}
	}
	#endregion
}
