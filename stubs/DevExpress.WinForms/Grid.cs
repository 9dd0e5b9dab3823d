// Stand-in for DevExpress.XtraGrid (GridControl, GridView, banded views, columns, summaries, format conditions) over a DataGridView.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    /// <summary>
    /// Imitates the DevExpress XtraGrid types on top of a WinForms DataGridView. GridControl hosts
    /// the grid, a footer panel and a find box, and passes its DataSource and DataMember to its
    /// main view; a plain GridView is made when no view is set. ColumnView wraps the data in a
    /// BindingSource and keeps one DataGridView column for each view column. It turns sort info and
    /// filter strings into BindingSource Sort and Filter expressions, and maps row handles onto
    /// list positions, giving the uncommitted new row NewItemRowHandle. DataGridView events become
    /// the view's editing, validation, focus and formatting events, and most handlers return while
    /// a syncing flag is set, so the view's own rebinding and value writes do not come back as user
    /// edits. Calls to BeginInit or BeginUpdate hold back binding and column syncing until the
    /// matching EndInit.
    /// </summary>
    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
    public enum ColumnFilterMode { Value, DisplayText }
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }

    // Holds one view (MainView, a default GridView where none is set) and shows the rows of DataSource in a DataGridView.
    public class GridControl : UserControl, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        internal readonly DataGridView Grid = new DataGridView();
        internal readonly FlowLayoutPanel Footer = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 22, Visible = false, WrapContents = false };
        internal readonly TextBox FindBox = new TextBox { Dock = DockStyle.Top, Visible = false };
        readonly List<BaseView> viewCollection = new List<BaseView>();
        readonly RepositoryItemCollection repositoryItems = new RepositoryItemCollection();
        /// <summary>
        /// Level nodes are only stored, and no detail view is ever shown for their relations,
        /// whereas DevExpress opens the LevelTemplate view under each master row for the named
        /// relation.
        /// </summary>
        readonly GridLevelNode levelTree = new GridLevelNode();
        readonly ControlNavigator embeddedNavigator = new ControlNavigator();
        object dataSource;
        string dataMember = "";
        BaseView mainView;
        internal int InitCount;

        public GridControl()
        {
            Grid.Dock = DockStyle.Fill;
            Grid.AutoGenerateColumns = false;
            Grid.AllowUserToAddRows = false;
            Grid.AllowUserToDeleteRows = false;
            Grid.RowHeadersWidth = 24;
            Grid.BackgroundColor = SystemColors.Window;
            Grid.DataError += (s, e) => { e.ThrowException = false; e.Cancel = false; };
            Controls.Add(Grid);
            Controls.Add(Footer);
            Controls.Add(FindBox);
            Grid.BringToFront();
            Size = new Size(400, 200);
        }
        public object DataSource { get { return dataSource; } set { dataSource = value; Rebind(); } }
        public string DataMember { get { return dataMember; } set { dataMember = value ?? ""; Rebind(); } }
        public BaseView MainView
        {
            get { return mainView; }
            set
            {
                mainView = value;
                if (value != null) { if (!viewCollection.Contains(value)) viewCollection.Add(value); value.SetControl(this); }
                Rebind();
            }
        }
        public BaseView DefaultView { get { return mainView; } }
        public List<BaseView> ViewCollection { get { return viewCollection; } }
        public List<BaseView> Views { get { return viewCollection; } }
        public RepositoryItemCollection RepositoryItems { get { return repositoryItems; } }
        public GridLevelNode LevelTree { get { return levelTree; } }
        public ControlNavigator EmbeddedNavigator { get { return embeddedNavigator; } }
        /// <summary>
        /// Setting this shows nothing in this stub, whereas in DevExpress it shows the embedded
        /// data navigator along the bottom edge of the grid.
        /// </summary>
        public bool UseEmbeddedNavigator { get; set; }
        public object StyleController { get; set; }
        public void BeginInit() { InitCount++; }
        public void EndInit() { if (--InitCount <= 0) { InitCount = 0; Rebind(); } }
        public void BeginUpdate() { InitCount++; }
        public void EndUpdate() { EndInit(); }
        internal void Rebind()
        {
            if (InitCount > 0) return;
            // A grid made in code binds through its default view until one is set.
            if (mainView == null) { MainView = new GridView(); return; }
            var v = mainView as ColumnView;
            if (v != null) v.Bind(dataSource, dataMember);
        }
        public void ShowPrintPreview() { if (mainView != null) mainView.ShowPrintPreview(); }
        public void Print() { if (mainView != null) mainView.Print(); }
        public void ExportToText(string path) { var v = mainView as ColumnView; if (v != null) File.WriteAllText(path, v.ToText()); }
        public void ExportToCsv(string path) { var v = mainView as ColumnView; if (v != null) File.WriteAllText(path, v.ToText().Replace('\t', ';')); }
    }

    public class NavigatorButton
    {
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
    }

    public class NavigatorButtons
    {
        public NavigatorButton First { get; } = new NavigatorButton();
        public NavigatorButton PrevPage { get; } = new NavigatorButton();
        public NavigatorButton Prev { get; } = new NavigatorButton();
        public NavigatorButton Next { get; } = new NavigatorButton();
        public NavigatorButton NextPage { get; } = new NavigatorButton();
        public NavigatorButton Last { get; } = new NavigatorButton();
        public NavigatorButton Append { get; } = new NavigatorButton();
        public NavigatorButton Remove { get; } = new NavigatorButton();
        public NavigatorButton Edit { get; } = new NavigatorButton();
        public NavigatorButton EndEdit { get; } = new NavigatorButton();
        public NavigatorButton CancelEdit { get; } = new NavigatorButton();
    }

    public class ControlNavigator
    {
        public Padding Margin { get; set; }
        public bool Enabled { get; set; }
        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
    }

    public class GridLevelNode
    {
        readonly List<GridLevelNode> nodes = new List<GridLevelNode>();
        public string RelationName { get; set; }
        public BaseView LevelTemplate { get; set; }
        public GridLevelNodeCollection Nodes { get { return new GridLevelNodeCollection(nodes); } }
    }

    public class GridLevelNodeCollection
    {
        readonly List<GridLevelNode> list;
        internal GridLevelNodeCollection(List<GridLevelNode> list) { this.list = list; }
        public void AddRange(GridLevelNode[] nodes) { list.AddRange(nodes); }
        public GridLevelNode Add(string relationName, BaseView template) { var n = new GridLevelNode { RelationName = relationName, LevelTemplate = template }; list.Add(n); return n; }
        public int Count { get { return list.Count; } }
    }

    public class StyleFormatCondition
    {
        readonly AppearanceObject appearance = new AppearanceObject();
        public StyleFormatCondition() { }
        public StyleFormatCondition(FormatConditionEnum condition) { Condition = condition; }
        public StyleFormatCondition(FormatConditionEnum condition, object val1) { Condition = condition; Value1 = val1; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1) { Condition = condition; Column = column; Tag = tag; Value1 = val1; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1, object val2) : this(condition, column, tag, val1) { Value2 = val2; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1, object val2, bool applyToRow) : this(condition, column, tag, val1, val2) { ApplyToRow = applyToRow; }
        public AppearanceObject Appearance { get { return appearance; } }
        public FormatConditionEnum Condition { get; set; }
        public GridColumn Column { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public bool ApplyToRow { get; set; }
        public string Expression { get; set; }
        public object Tag { get; set; }
        public bool Enabled { get; set; } = true;
        // Evaluates the condition on one cell value.
        internal bool Matches(object value)
        {
            int c1 = Compare(value, Value1), c2 = Compare(value, Value2);
            switch (Condition)
            {
                case FormatConditionEnum.Equal: return c1 == 0;
                case FormatConditionEnum.NotEqual: return c1 != 0;
                case FormatConditionEnum.Less: return c1 < 0 && c1 != int.MinValue;
                case FormatConditionEnum.Greater: return c1 > 0 && c1 != int.MaxValue;
                case FormatConditionEnum.LessOrEqual: return c1 <= 0 && c1 != int.MinValue;
                case FormatConditionEnum.GreaterOrEqual: return c1 >= 0 && c1 != int.MaxValue;
                case FormatConditionEnum.Between: return c1 >= 0 && c2 <= 0 && c1 != int.MaxValue && c2 != int.MinValue;
                case FormatConditionEnum.NotBetween: return !(c1 >= 0 && c2 <= 0);
                // FormatConditionEnum.Expression falls through to here and never matches, because
                // Expression is never evaluated; DevExpress evaluates the Expression for each row
                // and applies the appearance where it is true.
                default: return false;
            }
        }
        static int Compare(object a, object b)
        {
            if (a == DBNull.Value) a = null;
            if (b == DBNull.Value) b = null;
            if (a == null && b == null) return 0;
            if (a == null) return int.MinValue;
            if (b == null) return int.MaxValue;
            decimal da, db;
            if (!(a is string) && !(b is string) && decimal.TryParse(Convert.ToString(a, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out da)
                && decimal.TryParse(Convert.ToString(b, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out db))
                return da.CompareTo(db);
            if (a is bool || b is bool) return Convert.ToBoolean(a).CompareTo(Convert.ToBoolean(b));
            return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture);
        }
    }

    public class StyleFormatConditionCollection : System.Collections.ObjectModel.Collection<StyleFormatCondition>
    {
        internal BaseView View;
        public void AddRange(StyleFormatCondition[] items) { foreach (var i in items) Add(i); }
        protected override void InsertItem(int index, StyleFormatCondition item) { base.InsertItem(index, item); if (View != null) View.Invalidate(); }
    }

    public class GridSummaryItem
    {
        public GridSummaryItem() { DisplayFormat = ""; FieldName = ""; }
        public GridSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat) { SummaryType = summaryType; FieldName = fieldName ?? ""; DisplayFormat = displayFormat ?? ""; }
        public SummaryItemType SummaryType { get; set; }
        public string FieldName { get; set; }
        public string DisplayFormat { get; set; }
        public object Tag { get; set; }
        internal ColumnView View;
        internal GridColumn OwnerColumn;
        public GridColumnSummaryItemCollection Collection { get; internal set; }
        // Computed over the rows the view shows now.
        public object SummaryValue
        {
            get
            {
                var v = View ?? (OwnerColumn != null ? OwnerColumn.View as ColumnView : null);
                if (v == null) return null;
                var field = string.IsNullOrEmpty(FieldName) && OwnerColumn != null ? OwnerColumn.FieldName : FieldName;
                return v.ComputeSummary(SummaryType, field);
            }
        }
        public string GetDisplayText(object value, bool isExport)
        {
            if (value == null) return "";
            if (string.IsNullOrEmpty(DisplayFormat)) return Convert.ToString(value);
            try { return string.Format(CultureInfo.CurrentCulture, DisplayFormat.Contains("{") ? DisplayFormat : "{0:" + DisplayFormat + "}", value); }
            catch (FormatException) { return Convert.ToString(value); }
        }
        public override string ToString() { return GetDisplayText(SummaryValue, false); }
    }

    public class GridColumnSummaryItem : GridSummaryItem
    {
        public GridColumnSummaryItem() { SummaryType = SummaryItemType.None; }
        public GridColumnSummaryItem(SummaryItemType summaryType) { SummaryType = summaryType; }
        public GridColumnSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat) : base(summaryType, fieldName, displayFormat) { }
        public GridColumnSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat, object tag) : base(summaryType, fieldName, displayFormat) { Tag = tag; }
    }

    public class GridColumnSummaryItemCollection : System.Collections.ObjectModel.Collection<GridColumnSummaryItem>
    {
        internal GridColumn Owner;
        public GridColumnSummaryItemCollection(GridColumn owner) { Owner = owner; }
        protected override void InsertItem(int index, GridColumnSummaryItem item)
        {
            item.OwnerColumn = Owner; item.Collection = this;
            base.InsertItem(index, item);
            if (Owner != null && Owner.View != null) Owner.View.Invalidate();
        }
        public void AddRange(GridSummaryItem[] items) { foreach (var i in items) Add(i as GridColumnSummaryItem ?? new GridColumnSummaryItem(i.SummaryType, i.FieldName, i.DisplayFormat, i.Tag)); }
        public GridColumnSummaryItem Add(SummaryItemType summaryType, string fieldName, string displayFormat) { var i = new GridColumnSummaryItem(summaryType, fieldName, displayFormat); Add(i); return i; }
        public GridColumnSummaryItem Add(SummaryItemType summaryType) { var i = new GridColumnSummaryItem(summaryType, Owner == null ? "" : Owner.FieldName, ""); Add(i); return i; }
        public GridColumnSummaryItem Item(int index) { return this[index]; }
    }

    public class GridGroupSummaryItem : GridSummaryItem
    {
    }

    public class GridGroupSummaryItemCollection : System.Collections.ObjectModel.Collection<GridGroupSummaryItem>
    {
        public void AddRange(GridGroupSummaryItem[] items) { foreach (var i in items) Add(i); }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class OptionsColumn
    {
        internal GridColumn Owner;
        bool allowEdit = true, readOnly, allowFocus = true;
        public bool AllowEdit { get { return allowEdit; } set { allowEdit = value; Changed(); } }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; Changed(); } }
        public bool AllowFocus { get { return allowFocus; } set { allowFocus = value; Changed(); } }
        public bool AllowSort { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool FixedWidth { get; set; }
        public bool ShowCaption { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool TabStop { get; set; } = true;
        public bool AllowIncrementalSearch { get; set; } = true;
        public DefaultBoolean AllowMerge { get; set; }
        void Changed() { if (Owner != null) Owner.Changed(); }
    }

    public class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
    }


    public class GridColumn : Component
    {
        readonly OptionsColumn optionsColumn = new OptionsColumn();
        readonly OptionsColumnFilter optionsFilter = new OptionsColumnFilter();
        readonly FormatInfo displayFormat = new FormatInfo();
        readonly AppearanceObject appearanceCell = new AppearanceObject(), appearanceHeader = new AppearanceObject(), appearanceFooter = new AppearanceObject();
        readonly GridColumnSummaryItemCollection summary;
        string caption, fieldName = "";
        bool visible;
        int visibleIndex = -1, width = 75;
        RepositoryItem columnEdit;
        ColumnSortOrder sortOrder;
        public GridColumn()
        {
            optionsColumn.Owner = this;
            summary = new GridColumnSummaryItemCollection(this);
            appearanceCell.Changed += (s, e) => Changed();
            appearanceFooter.Changed += (s, e) => Changed();
        }
        public string Name { get; set; }
        public string Caption { get { return caption ?? fieldName; } set { caption = value; Changed(); } }
        public string CustomizationCaption { get; set; }
        public string FieldName { get { return fieldName; } set { fieldName = value ?? ""; Changed(); } }
        public bool Visible
        {
            get { return visible; }
            set
            {
                if (visible == value) return;
                visible = value;
                if (value && visibleIndex < 0 && View != null) visibleIndex = View.Columns.Count(c => c.visible && c != this && c.visibleIndex >= 0);
                if (!value) visibleIndex = -1;
                Changed();
            }
        }
        public int VisibleIndex
        {
            get { return visible ? visibleIndex : -1; }
            set { visibleIndex = value; visible = value >= 0; Changed(); }
        }
        public int Width { get { return width; } set { width = value; Changed(); } }
        /// <summary>
        /// MinWidth and MaxWidth are never applied to the DataGridView column, so the user can size
        /// a column past them (SyncColumns only sets a floor of 20 pixels); DevExpress keeps column
        /// resizing within these limits.
        /// </summary>
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public OptionsColumn OptionsColumn { get { return optionsColumn; } }
        public OptionsColumnFilter OptionsFilter { get { return optionsFilter; } }
        public FormatInfo DisplayFormat { get { return displayFormat; } }
        public AppearanceObject AppearanceCell { get { return appearanceCell; } }
        public AppearanceObject AppearanceHeader { get { return appearanceHeader; } }
        public AppearanceObject AppearanceFooter { get { return appearanceFooter; } }
        public RepositoryItem ColumnEdit { get { return columnEdit; } set { columnEdit = value; Changed(); } }
        public GridColumnSummaryItemCollection Summary { get { return summary; } }
        // The first summary of the column (created empty when asked).
        public GridColumnSummaryItem SummaryItem
        {
            get { if (summary.Count == 0) summary.Add(new GridColumnSummaryItem(SummaryItemType.None, fieldName, "")); return summary[0]; }
        }
        public ColumnSortOrder SortOrder { get { return sortOrder; } set { sortOrder = value; if (View != null) View.ApplySort(); } }
        /// <summary>
        /// SortIndex is stored but not read. ApplySort orders first by SortInfo and then by the
        /// order of the columns collection, whereas DevExpress orders sorted columns by their
        /// SortIndex.
        /// </summary>
        public int SortIndex { get; set; }
        public ColumnSortMode SortMode { get; set; }
        public ColumnFilterMode FilterMode { get; set; }
        public string ToolTip { get; set; }
        public object Tag { get; set; }
        public int ImageIndex { get; set; }
        public string ColumnEditName { get { return columnEdit == null ? "" : columnEdit.Name; } }
        public int AbsoluteIndex { get { return View == null ? -1 : View.Columns.IndexOf(this); } }
        public Type ColumnType { get { return View == null ? typeof(object) : View.FieldType(fieldName); } }
        public ColumnView View { get; internal set; }
        public void BestFit() { if (View != null) View.BestFitColumn(this); }
        internal void Changed() { if (View != null) View.OnColumnChanged(this); }
        public override string ToString() { return Caption; }
    }

    public class GridColumnCollection : System.Collections.ObjectModel.Collection<GridColumn>
    {
        readonly ColumnView view;
        public GridColumnCollection(ColumnView view) { this.view = view; }
        public ColumnView View { get { return view; } }
        protected override void InsertItem(int index, GridColumn item) { item.View = view; base.InsertItem(index, item); view.OnColumnsChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); view.OnColumnsChanged(); }
        protected override void ClearItems() { base.ClearItems(); view.OnColumnsChanged(); }
        public void AddRange(GridColumn[] columns) { view.BeginColumnsUpdate(); try { foreach (var c in columns) Add(c); } finally { view.EndColumnsUpdate(); } }
        public GridColumn this[string fieldName] { get { return ColumnByFieldName(fieldName) ?? ColumnByName(fieldName); } }
        public GridColumn ColumnByFieldName(string fieldName) { return this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)); }
        public GridColumn ColumnByName(string name) { return this.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase)); }
        public GridColumn AddField(string fieldName) { var c = new GridColumn { FieldName = fieldName, Name = "col" + fieldName }; Add(c); return c; }
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
    }

    public class GridColumnSortInfo
    {
        public GridColumnSortInfo() { }
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridColumn Column { get; set; }
        public ColumnSortOrder SortOrder { get; set; }
    }

    public class GridColumnSortInfoCollection : System.Collections.ObjectModel.Collection<GridColumnSortInfo>
    {
        readonly ColumnView view;
        public GridColumnSortInfoCollection(ColumnView view) { this.view = view; }
        protected override void InsertItem(int index, GridColumnSortInfo item) { base.InsertItem(index, item); if (item.Column != null) item.Column.SortOrder = item.SortOrder; }
        public void AddRange(GridColumnSortInfo[] items) { foreach (var i in items) Add(i); }
        public void ClearAndAddRange(GridColumnSortInfo[] items) { Clear(); AddRange(items); }
        /// <summary>
        /// groupCount is ignored, so no column is grouped; DevExpress groups the view by the first
        /// groupCount columns in items.
        /// </summary>
        public void ClearAndAddRange(GridColumnSortInfo[] items, int groupCount) { ClearAndAddRange(items); }
        public GridColumnSortInfo Add(GridColumn column, ColumnSortOrder order) { var i = new GridColumnSortInfo(column, order); Add(i); return i; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; private set; }
        public int FocusedRowHandle { get; private set; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object Value { get; private set; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public class RowObjectEventArgs : EventArgs
    {
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; private set; }
        public object Row { get; private set; }
    }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);

    public class ValidateRowEventArgs : RowObjectEventArgs
    {
        public ValidateRowEventArgs(int rowHandle, object row) : base(rowHandle, row) { Valid = true; ErrorText = ""; }
        public bool Valid { get; set; }
        public string ErrorText { get; set; }
    }
    public delegate void ValidateRowEventHandler(object sender, ValidateRowEventArgs e);

    public class InvalidRowExceptionEventArgs : RowObjectEventArgs
    {
        public InvalidRowExceptionEventArgs(int rowHandle, object row, string errorText) : base(rowHandle, row) { ErrorText = errorText; WindowCaption = "Error"; ExceptionMode = ExceptionMode.DisplayError; }
        public string ErrorText { get; set; }
        public string WindowCaption { get; set; }
        public ExceptionMode ExceptionMode { get; set; }
        public Exception Exception { get; set; }
    }
    public delegate void InvalidRowExceptionEventHandler(object sender, InvalidRowExceptionEventArgs e);

    public class RowAllowEventArgs : EventArgs
    {
        public RowAllowEventArgs(int rowHandle, bool allow) { RowHandle = rowHandle; Allow = allow; }
        public int RowHandle { get; private set; }
        public bool Allow { get; set; }
    }
    public delegate void RowAllowEventHandler(object sender, RowAllowEventArgs e);

    public class BaseView : Component, ISupportInitialize
    {
        internal GridControl Control;
        internal int InitCount;
        readonly StyleFormatConditionCollection formatConditions = new StyleFormatConditionCollection();
        public BaseView() { formatConditions.View = this; }
        public string Name { get; set; }
        public StyleFormatConditionCollection FormatConditions { get { return formatConditions; } }
        public virtual GridViewAppearances AppearancePrint { get { return null; } }
        public GridControl GridControl
        {
            get { return Control; }
            set { Control = value; if (value != null && value.MainView == null) value.MainView = this; }
        }
        internal void SetControl(GridControl c) { Control = c; }
        public virtual void BeginInit() { InitCount++; }
        public virtual void EndInit() { if (--InitCount <= 0) { InitCount = 0; OnEndInit(); } }
        protected virtual void OnEndInit() { }
        public void BeginUpdate() { InitCount++; }
        public void EndUpdate() { EndInit(); }
        public virtual void Invalidate() { if (Control != null) Control.Grid.Invalidate(); }
        public virtual void ShowPrintPreview() { }
        public virtual void Print() { }
        public void Focus() { if (Control != null) Control.Grid.Focus(); }
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        public event KeyEventHandler KeyUp;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        protected void RaiseClick(EventArgs e) { if (Click != null) Click(this, e); }
        protected void RaiseDoubleClick(EventArgs e) { if (DoubleClick != null) DoubleClick(this, e); }
        protected void RaiseKeyDown(KeyEventArgs e) { if (KeyDown != null) KeyDown(this, e); }
        protected void RaiseKeyPress(KeyPressEventArgs e) { if (KeyPress != null) KeyPress(this, e); }
        protected void RaiseKeyUp(KeyEventArgs e) { if (KeyUp != null) KeyUp(this, e); }
        protected void RaiseMouseDown(MouseEventArgs e) { if (MouseDown != null) MouseDown(this, e); }
        protected void RaiseMouseUp(MouseEventArgs e) { if (MouseUp != null) MouseUp(this, e); }
    }

    // The rows and columns of a grid: data access by row handle, focus, editing and events, mapped onto the DataGridView.
    public class ColumnView : BaseView
    {
        readonly GridColumnCollection columns;
        readonly GridColumnSortInfoCollection sortInfo;
        BindingSource source;
        int lastFocused = GridControl.InvalidRowHandle;
        int columnsUpdate;
        bool syncing, hooked;
        // The cell whose editor is open and its value then: Mono's DataGridView commits an open editor also unchanged
        // (when its list resets or the focus moves), which the grid does not post as a change.
        DataGridViewCell editedCell;
        object editedValue;
        string activeFilterString = "", findFilterText = "";
        public ColumnView()
        {
            columns = new GridColumnCollection(this);
            sortInfo = new GridColumnSortInfoCollection(this);
        }
        public GridColumnCollection Columns { get { return columns; } }
        public GridColumnSortInfoCollection SortInfo { get { return sortInfo; } }
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event InitNewRowEventHandler InitNewRow;
        public event ValidateRowEventHandler ValidateRow;
        public event InvalidRowExceptionEventHandler InvalidRowException;
        public event RowObjectEventHandler RowUpdated;
        public event RowAllowEventHandler BeforeLeaveRow;
        public event EventHandler RowCountChanged;
        public event EventHandler ColumnFilterChanged;
        public event CancelEventHandler ShowingEditor;
        public event EventHandler ShownEditor;
        public event EventHandler HiddenEditor;
        public event EventHandler DataSourceChanged;
        internal DataGridView Grid { get { return Control == null ? null : Control.Grid; } }
        internal IList List { get { return source == null ? (IList)new object[0] : source.List; } }
        public object DataSource { get { return source; } }

        internal void Bind(object dataSource, string dataMember)
        {
            if (Control == null) return;
            var grid = Control.Grid;
            HookGrid();
            var bs = dataSource as BindingSource;
            if (bs == null && dataSource != null) bs = new BindingSource(dataSource, dataMember ?? "");
            else if (bs != null && !string.IsNullOrEmpty(dataMember)) bs = new BindingSource(bs, dataMember);
            if (source != null) { source.ListChanged -= SourceListChanged; source.PositionChanged -= SourcePositionChanged; }
            source = bs;
            syncing = true;
            try
            {
                grid.DataSource = null;
                if (source != null)
                {
                    if (columns.Count == 0) PopulateColumns();
                    source.ListChanged += SourceListChanged;
                    source.PositionChanged += SourcePositionChanged;
                }
                SyncColumns();
                grid.DataSource = source;
                ApplyFilter();
                ApplySort();
                ApplyOptions();
            }
            finally { syncing = false; }
            UpdateFooter();
            if (DataSourceChanged != null) DataSourceChanged(this, EventArgs.Empty);
            RaiseFocusedIfChanged();
        }
        internal Type FieldType(string field)
        {
            if (source == null) return typeof(object);
            var p = ((ITypedList)source).GetItemProperties(null).Find(field, true);
            return p == null ? typeof(object) : p.PropertyType;
        }
        public void PopulateColumns()
        {
            if (source == null) return;
            BeginColumnsUpdate();
            try
            {
                columns.Clear();
                int i = 0;
                foreach (PropertyDescriptor p in ((ITypedList)source).GetItemProperties(null))
                {
                    if (typeof(IList).IsAssignableFrom(p.PropertyType) && p.PropertyType != typeof(byte[])) continue;
                    columns.Add(new GridColumn { FieldName = p.Name, Name = "col" + p.Name, Caption = p.Name, VisibleIndex = i++ });
                }
            }
            finally { EndColumnsUpdate(); }
        }
        internal void BeginColumnsUpdate() { columnsUpdate++; }
        internal void EndColumnsUpdate() { if (--columnsUpdate == 0) SyncColumns(); }
        internal void OnColumnsChanged() { if (columnsUpdate == 0) SyncColumns(); }
        internal void OnColumnChanged(GridColumn c) { if (columnsUpdate == 0) SyncColumns(); }
        protected override void OnEndInit() { if (Control != null) Control.Rebind(); }

        // Keeps one DataGridView column for every view column.
        internal void SyncColumns()
        {
            var grid = Grid;
            if (grid == null || InitCount > 0 || Control.InitCount > 0) return;
            if (grid.IsCurrentCellInEditMode) { grid.BeginInvoke(new Action(SyncColumns)); return; }
            bool wasSyncing = syncing;
            syncing = true;
            try
            {
                var wanted = columns.ToList();
                foreach (var dc in grid.Columns.Cast<DataGridViewColumn>().ToList())
                    if (!(dc.Tag is GridColumn) || !wanted.Contains((GridColumn)dc.Tag) || !SameKind(dc, (GridColumn)dc.Tag)) grid.Columns.Remove(dc);
                foreach (var c in wanted)
                {
                    var dc = grid.Columns.Cast<DataGridViewColumn>().FirstOrDefault(x => x.Tag == c);
                    if (dc == null) { dc = MakeColumn(c); grid.Columns.Add(dc); }
                    dc.HeaderText = c.Caption;
                    dc.Width = Math.Max(c.Width, 20);
                    dc.ReadOnly = !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                    dc.Visible = c.Visible;
                    dc.SortMode = c.OptionsColumn.AllowSort ? DataGridViewColumnSortMode.Automatic : DataGridViewColumnSortMode.NotSortable;
                    var fmt = c.DisplayFormat.FormatString;
                    if (c.DisplayFormat.FormatType != FormatType.None && !string.IsNullOrEmpty(fmt))
                        dc.DefaultCellStyle.Format = fmt.StartsWith("{0:") ? fmt.Substring(3, fmt.Length - 4) : fmt;
                    else if (c.ColumnEdit != null && c.ColumnEdit.Mask.UseMaskAsDisplayFormat && !string.IsNullOrEmpty(c.ColumnEdit.Mask.EditMask))
                        dc.DefaultCellStyle.Format = c.ColumnEdit.Mask.EditMask;
                    c.AppearanceCell.ApplyTo(dc.DefaultCellStyle);
                }
                int di = 0;
                foreach (var c in wanted.Where(x => x.Visible).OrderBy(x => x.VisibleIndex))
                {
                    var dc = grid.Columns.Cast<DataGridViewColumn>().First(x => x.Tag == c);
                    if (di < grid.Columns.Count) dc.DisplayIndex = di++;
                }
            }
            finally { syncing = wasSyncing; }
            UpdateFooter();
        }
        static bool SameKind(DataGridViewColumn dc, GridColumn c)
        {
            var want = MakeColumnType(c);
            return dc.GetType() == want;
        }
        static Type MakeColumnType(GridColumn c)
        {
            if (c.ColumnEdit is RepositoryItemLookUpEditBase || c.ColumnEdit is RepositoryItemComboBox) return typeof(DataGridViewComboBoxColumn);
            if (c.ColumnEdit is RepositoryItemCheckEdit) return typeof(DataGridViewCheckBoxColumn);
            if (c.ColumnEdit == null && (c.ColumnType == typeof(bool))) return typeof(DataGridViewCheckBoxColumn);
            return typeof(DataGridViewTextBoxColumn);
        }
        DataGridViewColumn MakeColumn(GridColumn c)
        {
            DataGridViewColumn dc;
            var t = MakeColumnType(c);
            if (t == typeof(DataGridViewComboBoxColumn))
            {
                var cb = new DataGridViewComboBoxColumn { DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, FlatStyle = FlatStyle.Flat };
                var lk = c.ColumnEdit as RepositoryItemLookUpEditBase;
                if (lk != null)
                {
                    cb.DataSource = lk.GetRows();
                    cb.ValueMember = lk.ValueMember;
                    cb.DisplayMember = string.IsNullOrEmpty(lk.DisplayMember) ? lk.ValueMember : lk.DisplayMember;
                }
                else foreach (var i in ((RepositoryItemComboBox)c.ColumnEdit).Items) cb.Items.Add(i);
                dc = cb;
            }
            else if (t == typeof(DataGridViewCheckBoxColumn)) dc = new DataGridViewCheckBoxColumn();
            else dc = new DataGridViewTextBoxColumn();
            dc.DataPropertyName = c.FieldName;
            dc.Name = string.IsNullOrEmpty(c.Name) ? "col" + c.FieldName : c.Name;
            dc.Tag = c;
            return dc;
        }
        internal GridColumn ColumnOf(int gridColumnIndex)
        {
            var grid = Grid;
            if (grid == null || gridColumnIndex < 0 || gridColumnIndex >= grid.Columns.Count) return null;
            return grid.Columns[gridColumnIndex].Tag as GridColumn;
        }
        DataGridViewColumn GridColumnOf(GridColumn c)
        {
            var grid = Grid;
            return grid == null || c == null ? null : grid.Columns.Cast<DataGridViewColumn>().FirstOrDefault(x => x.Tag == c);
        }

        void HookGrid()
        {
            if (hooked) return;
            hooked = true;
            var grid = Control.Grid;
            grid.CellValueChanged += (s, e) =>
            {
                if (syncing || e.RowIndex < 0) return;
                var col = ColumnOf(e.ColumnIndex);
                if (col == null) return;
                int h = HandleOfGridRow(e.RowIndex);
                if (editedCell != null && editedCell.RowIndex == e.RowIndex && editedCell.ColumnIndex == e.ColumnIndex)
                {
                    var now = GetRowCellValue(h, col);
                    if (Equals(now ?? DBNull.Value, editedValue ?? DBNull.Value)) return;
                    editedValue = now;
                }
                if (CellValueChanged != null) CellValueChanged(this, new CellValueChangedEventArgs(h, col, GetRowCellValue(h, col)));
                UpdateFooter();
            };
            grid.CurrentCellDirtyStateChanged += (s, e) =>
            {
                if (syncing || grid.CurrentCell == null) return;
                var col = ColumnOf(grid.CurrentCell.ColumnIndex);
                if (col == null) return;
                if (grid.IsCurrentCellDirty && CellValueChanging != null)
                    CellValueChanging(this, new CellValueChangedEventArgs(FocusedRowHandle, col, grid.CurrentCell.EditedFormattedValue));
                if (grid.CurrentCell is DataGridViewCheckBoxCell || grid.CurrentCell is DataGridViewComboBoxCell) grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
            };
            grid.EditingControlShowing += (s, e) =>
            {
                var tb = e.Control as TextBox;
                if (tb == null) return;
                tb.TextChanged -= EditorTextChanged;
                tb.TextChanged += EditorTextChanged;
            };
            grid.CellBeginEdit += (s, e) =>
            {
                var c = new CancelEventArgs();
                if (ShowingEditor != null) ShowingEditor(this, c);
                if (!Editable) c.Cancel = true;
                e.Cancel = c.Cancel;
                if (e.Cancel) return;
                editedCell = grid.Rows[e.RowIndex].Cells[e.ColumnIndex];
                var edited = ColumnOf(e.ColumnIndex);
                editedValue = edited == null ? null : GetRowCellValue(HandleOfGridRow(e.RowIndex), edited);
                if (edited != null && edited.ColumnEdit is RepositoryItemButtonEdit)
                    activeEditor = BaseEdit.CreateInplaceEditor(edited.ColumnEdit, editedValue);
            };
            grid.CellEndEdit += (s, e) =>
            {
                editedCell = null;
                if (activeEditor != null) { BaseEdit.ReleaseInplaceEditor(activeEditor); activeEditor = null; }
                if (HiddenEditor != null) HiddenEditor(this, EventArgs.Empty);
            };
            grid.UserAddedRow += (s, e) =>
            {
                if (syncing) return;
                if (InitNewRow != null) InitNewRow(this, new InitNewRowEventArgs(GridControl.NewItemRowHandle));
                grid.InvalidateRow(grid.CurrentRow == null ? 0 : grid.CurrentRow.Index);
            };
            grid.RowValidating += (s, e) =>
            {
                if (syncing || e.RowIndex < 0 || e.RowIndex >= grid.Rows.Count || grid.Rows[e.RowIndex].IsNewRow) return;
                int h = HandleOfGridRow(e.RowIndex);
                var allow = new RowAllowEventArgs(h, true);
                if (BeforeLeaveRow != null) BeforeLeaveRow(this, allow);
                if (!allow.Allow) { e.Cancel = true; return; }
                var drv = GetRow(h) as DataRowView;
                bool dirty = grid.IsCurrentRowDirty || (drv != null && (drv.IsNew || drv.IsEdit));
                if (!dirty) return;
                if (!RunValidateRow(h)) e.Cancel = true;
            };
            grid.RowValidated += (s, e) =>
            {
                if (syncing || e.RowIndex < 0 || e.RowIndex >= grid.Rows.Count || grid.Rows[e.RowIndex].IsNewRow) return;
                int h = HandleOfGridRow(e.RowIndex);
                var drv = GetRow(h) as DataRowView;
                if (drv != null && (drv.IsNew || drv.IsEdit))
                {
                    try { drv.EndEdit(); } catch (Exception ex) { MessageBox.Show(ex.Message); return; }
                    if (RowUpdated != null) RowUpdated(this, new RowObjectEventArgs(h, drv));
                }
            };
            grid.CellFormatting += (s, e) =>
            {
                if (e.RowIndex < 0 || FormatConditions.Count == 0) return;
                var col = ColumnOf(e.ColumnIndex);
                foreach (var fc in FormatConditions)
                {
                    if (!fc.Enabled || (fc.Column != col && !fc.ApplyToRow)) continue;
                    var value = fc.Column == null ? e.Value : GetRowCellValue(HandleOfGridRow(e.RowIndex), fc.Column);
                    if (fc.Matches(value)) fc.Appearance.ApplyTo(e.CellStyle);
                }
            };
            grid.Click += (s, e) => RaiseClick(e);
            grid.DoubleClick += (s, e) => RaiseDoubleClick(e);
            grid.KeyDown += (s, e) => RaiseKeyDown(e);
            grid.KeyPress += (s, e) => RaiseKeyPress(e);
            grid.KeyUp += (s, e) => RaiseKeyUp(e);
            grid.MouseDown += (s, e) => RaiseMouseDown(e);
            grid.MouseUp += (s, e) => RaiseMouseUp(e);
            grid.ColumnWidthChanged += (s, e) => { var c = e.Column.Tag as GridColumn; if (c != null && !syncing) { columnsUpdate++; c.Width = e.Column.Width; columnsUpdate--; } };
            Control.FindBox.TextChanged += (s, e) => FindFilterText = Control.FindBox.Text;
        }
        void EditorTextChanged(object sender, EventArgs e)
        {
            var grid = Grid;
            if (grid == null || grid.CurrentCell == null || CellValueChanging == null) return;
            var col = ColumnOf(grid.CurrentCell.ColumnIndex);
            if (col != null) CellValueChanging(this, new CellValueChangedEventArgs(FocusedRowHandle, col, ((Control)sender).Text));
        }
        bool RunValidateRow(int h)
        {
            var v = new ValidateRowEventArgs(h, GetRow(h));
            if (ValidateRow != null) ValidateRow(this, v);
            if (v.Valid) return true;
            var ie = new InvalidRowExceptionEventArgs(h, v.Row, v.ErrorText);
            if (InvalidRowException != null) InvalidRowException(this, ie);
            switch (ie.ExceptionMode)
            {
                case ExceptionMode.Ignore:
                    var drv = v.Row as DataRowView;
                    if (drv != null) drv.CancelEdit();
                    return true;
                case ExceptionMode.NoAction: return false;
                case ExceptionMode.ThrowException: throw new InvalidOperationException(ie.ErrorText);
                default:
                    MessageBox.Show(ie.ErrorText, ie.WindowCaption, MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;
            }
        }
        void SourceListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemAdded || e.ListChangedType == ListChangedType.ItemDeleted || e.ListChangedType == ListChangedType.Reset)
                if (RowCountChanged != null) RowCountChanged(this, EventArgs.Empty);
            if (source.Count <= 1) ApplyOptions();
            // A row being added keeps the focus (Mono's DataGridView puts the position back on its own current row).
            int adding = IndexOfHandle(GridControl.NewItemRowHandle);
            if (adding >= 0 && source.Position != adding) FocusedRowHandle = GridControl.NewItemRowHandle;
            UpdateFooter();
        }
        void SourcePositionChanged(object sender, EventArgs e) { RaiseFocusedIfChanged(); }
        void RaiseFocusedIfChanged()
        {
            int now = FocusedRowHandle;
            if (now == lastFocused) return;
            int prev = lastFocused;
            lastFocused = now;
            if (FocusedRowChanged != null) FocusedRowChanged(this, new FocusedRowChangedEventArgs(prev, now));
        }

        internal int HandleOfGridRow(int gridRow)
        {
            var item = gridRow >= 0 && gridRow < List.Count ? List[gridRow] : null;
            var drv = item as DataRowView;
            if (drv != null && drv.IsNew) return GridControl.NewItemRowHandle;
            return gridRow < List.Count ? gridRow : GridControl.NewItemRowHandle;
        }
        int IndexOfHandle(int rowHandle)
        {
            if (rowHandle == GridControl.NewItemRowHandle)
            {
                for (int i = List.Count - 1; i >= 0; i--) { var d = List[i] as DataRowView; if (d != null && d.IsNew) return i; }
                return -1;
            }
            return rowHandle >= 0 && rowHandle < List.Count ? rowHandle : -1;
        }
        /// <summary>
        /// Here OptionsBehavior.ReadOnly stops editors from opening, just as Editable set to false
        /// does; a ReadOnly DevExpress view still opens cell editors but lets no value be changed.
        /// </summary>
        public bool Editable { get { var g = this as GridView; return g == null || (g.OptionsBehavior.Editable && !g.OptionsBehavior.ReadOnly); } }

        // The row being added (the new-item row) is not counted until it is committed.
        public int RowCount { get { return List.Count - (IndexOfHandle(GridControl.NewItemRowHandle) >= 0 ? 1 : 0); } }
        public int FocusedRowHandle
        {
            get
            {
                if (source == null || source.Count == 0) return GridControl.InvalidRowHandle;
                int p = source.Position;
                if (p < 0) return GridControl.InvalidRowHandle;
                var d = source.Current as DataRowView;
                return d != null && d.IsNew ? GridControl.NewItemRowHandle : p;
            }
            set
            {
                int i = IndexOfHandle(value);
                if (source == null || i < 0) return;
                source.Position = i;
                var grid = Grid;
                if (grid != null && i < grid.Rows.Count)
                {
                    var col = grid.CurrentCell != null ? grid.CurrentCell.ColumnIndex : grid.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).Select(c => c.Index).DefaultIfEmpty(-1).First();
                    if (col >= 0 && grid.Columns[col].Visible) { try { grid.CurrentCell = grid.Rows[i].Cells[col]; } catch (InvalidOperationException) { } }
                }
                RaiseFocusedIfChanged();
            }
        }
        public GridColumn FocusedColumn
        {
            get { var g = Grid; return g == null || g.CurrentCell == null ? null : ColumnOf(g.CurrentCell.ColumnIndex); }
            set
            {
                var g = Grid; var dc = GridColumnOf(value);
                if (g == null || dc == null || !dc.Visible) return;
                int r = g.CurrentCell != null ? g.CurrentCell.RowIndex : (g.Rows.Count > 0 ? 0 : -1);
                if (r >= 0) { try { g.CurrentCell = g.Rows[r].Cells[dc.Index]; } catch (InvalidOperationException) { } }
            }
        }
        // Rows are listed in their shown order, so the handle of a shown row is its place.
        public int GetVisibleRowHandle(int rowVisibleIndex) { return rowVisibleIndex >= 0 && rowVisibleIndex < List.Count ? HandleOfGridRow(rowVisibleIndex) : GridControl.InvalidRowHandle; }
        public object GetRow(int rowHandle) { int i = IndexOfHandle(rowHandle); return i < 0 ? null : List[i]; }
        public DataRow GetDataRow(int rowHandle) { var d = GetRow(rowHandle) as DataRowView; return d == null ? null : d.Row; }
        public object GetFocusedRow() { return GetRow(FocusedRowHandle); }
        public DataRow GetFocusedDataRow() { return GetDataRow(FocusedRowHandle); }

        public object GetRowCellValue(int rowHandle, GridColumn column) { return GetRowCellValue(rowHandle, column == null ? "" : column.FieldName); }
        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            var row = GetRow(rowHandle);
            if (row == null) return null;
            var p = TypeDescriptor.GetProperties(row).Find(fieldName, true);
            return p == null ? null : p.GetValue(row);
        }
        public void SetRowCellValue(int rowHandle, GridColumn column, object value) { SetRowCellValue(rowHandle, column == null ? "" : column.FieldName, value); }
        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var row = GetRow(rowHandle);
            if (row == null) return;
            var p = TypeDescriptor.GetProperties(row).Find(fieldName, true);
            if (p == null) return;
            if (value == null) value = DBNull.Value;
            var drv = row as DataRowView;
            if (drv != null && value != DBNull.Value)
            {
                var t = drv.Row.Table.Columns[p.Name].DataType;
                if (t == typeof(Guid) && !(value is Guid)) value = new Guid(Convert.ToString(value));
                else if (!t.IsInstanceOfType(value) && value is IConvertible && t != typeof(object)) value = Convert.ChangeType(value, t, CultureInfo.CurrentCulture);
            }
            bool was = syncing;
            syncing = true;
            try { p.SetValue(row, value); } finally { syncing = was; }
            var grid = Grid;
            int i = IndexOfHandle(rowHandle);
            if (grid != null && i >= 0 && i < grid.Rows.Count) grid.InvalidateRow(i);
            var col = columns.ColumnByFieldName(fieldName) ?? new GridColumn { FieldName = fieldName };
            if (CellValueChanged != null) CellValueChanged(this, new CellValueChangedEventArgs(rowHandle, col, value == DBNull.Value ? null : value));
            UpdateFooter();
        }
        public object GetFocusedRowCellValue(GridColumn column) { return GetRowCellValue(FocusedRowHandle, column); }
        public object GetFocusedRowCellValue(string fieldName) { return GetRowCellValue(FocusedRowHandle, fieldName); }
        public void SetFocusedRowCellValue(GridColumn column, object value) { SetRowCellValue(FocusedRowHandle, column, value); }
        public void SetFocusedRowCellValue(string fieldName, object value) { SetRowCellValue(FocusedRowHandle, fieldName, value); }
        public string GetRowCellDisplayText(int rowHandle, GridColumn column) { return DisplayText(column, GetRowCellValue(rowHandle, column)); }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) { return DisplayText(columns.ColumnByFieldName(fieldName), GetRowCellValue(rowHandle, fieldName)); }
        public string GetFocusedRowCellDisplayText(GridColumn column) { return GetRowCellDisplayText(FocusedRowHandle, column); }
        public string GetFocusedRowCellDisplayText(string fieldName) { return GetRowCellDisplayText(FocusedRowHandle, fieldName); }
        internal static string DisplayText(GridColumn c, object value)
        {
            if (value == null || value == DBNull.Value) return "";
            if (c != null && c.ColumnEdit != null) return c.ColumnEdit.GetDisplayText(value);
            if (c != null && c.DisplayFormat.FormatType != FormatType.None) return c.DisplayFormat.GetDisplayText(value);
            return Convert.ToString(value, CultureInfo.CurrentCulture);
        }
        public object GetFocusedValue() { return FocusedColumn == null ? null : GetFocusedRowCellValue(FocusedColumn); }
        public string GetFocusedDisplayText() { return FocusedColumn == null ? "" : GetFocusedRowCellDisplayText(FocusedColumn); }
        public void SetFocusedValue(object value) { if (FocusedColumn != null) SetFocusedRowCellValue(FocusedColumn, value); }
        public object EditingValue
        {
            get { var g = Grid; return g != null && g.CurrentCell != null && g.IsCurrentCellInEditMode ? g.CurrentCell.EditedFormattedValue : GetFocusedValue(); }
            set { var g = Grid; if (g != null && g.EditingControl != null) g.EditingControl.Text = Convert.ToString(value); else SetFocusedValue(value); }
        }
        public void AddNewRow()
        {
            if (source == null) return;
            var grid = Grid;
            if (grid != null) grid.EndEdit();
            // The grid's own new-item row is put away while the row is added from code, else the grid takes
            // the added row for one its user typed and drops it again.
            bool newItemRow = grid != null && grid.AllowUserToAddRows;
            syncing = true;
            try
            {
                if (newItemRow) grid.AllowUserToAddRows = false;
                source.AddNew();
            }
            finally { syncing = false; if (newItemRow) grid.AllowUserToAddRows = true; }
            // The bound DataGridView moves the position back to its current row: the new row keeps the focus.
            if (source.Current is DataRowView d && !d.IsNew) FocusedRowHandle = GridControl.NewItemRowHandle;
            if (InitNewRow != null) InitNewRow(this, new InitNewRowEventArgs(GridControl.NewItemRowHandle));
            RaiseFocusedIfChanged();
            if (grid != null) grid.Invalidate();
        }
        public void DeleteRow(int rowHandle)
        {
            int i = IndexOfHandle(rowHandle);
            if (source == null || i < 0) return;
            // The other rows keep their selection (the grid would select the row that takes the deleted row's place).
            var g = Grid;
            var selected = g == null ? null : g.Rows.Cast<DataGridViewRow>().Where(r => r.Selected && r.Index != i).Select(r => BoundRow(r)).ToList();
            source.RemoveAt(i);
            if (g != null) foreach (DataGridViewRow r in g.Rows) r.Selected = selected.Contains(BoundRow(r));
            UpdateFooter();
        }
        static object BoundRow(DataGridViewRow r) { var v = r.DataBoundItem as DataRowView; return v != null ? v.Row : r.DataBoundItem; }
        public void DeleteSelectedRows()
        {
            var rows = GetSelectedRows().OrderByDescending(x => x).ToList();
            foreach (var h in rows) DeleteRow(h);
        }
        public int[] GetSelectedRows()
        {
            var g = Grid;
            if (g == null) return new int[0];
            var set = new SortedSet<int>();
            foreach (DataGridViewRow r in g.SelectedRows) if (!r.IsNewRow) set.Add(HandleOfGridRow(r.Index));
            if (set.Count == 0) foreach (DataGridViewCell c in g.SelectedCells) if (c.RowIndex >= 0 && !g.Rows[c.RowIndex].IsNewRow) set.Add(HandleOfGridRow(c.RowIndex));
            // A view without multiple selection has its focused row as the selected one.
            if (set.Count == 0 && !g.MultiSelect && FocusedRowHandle != GridControl.InvalidRowHandle) set.Add(FocusedRowHandle);
            return set.ToArray();
        }
        public int SelectedRowsCount { get { return GetSelectedRows().Length; } }
        public bool IsRowSelected(int rowHandle) { return GetSelectedRows().Contains(rowHandle); }
        public void SelectRow(int rowHandle) { var g = Grid; int i = IndexOfHandle(rowHandle); if (g != null && i >= 0 && i < g.Rows.Count) g.Rows[i].Selected = true; }
        public void ClearSelection() { var g = Grid; if (g != null) g.ClearSelection(); }
        public void SelectAll() { var g = Grid; if (g != null) g.SelectAll(); }
        // Commits the editor and the focused row (ValidateRow first); False when the row stays invalid.
        public bool UpdateCurrentRow()
        {
            var g = Grid;
            if (g != null && g.IsCurrentCellInEditMode) g.EndEdit();
            int h = FocusedRowHandle;
            var drv = GetRow(h) as DataRowView;
            if (drv == null || !(drv.IsNew || drv.IsEdit)) return true;
            if (!RunValidateRow(h)) return false;
            syncing = true;
            try { source.EndEdit(); } finally { syncing = false; }
            if (RowUpdated != null) RowUpdated(this, new RowObjectEventArgs(h, drv));
            UpdateFooter();
            return true;
        }
        public bool PostEditor() { var g = Grid; return g == null || g.EndEdit(); }
        public void CloseEditor() { PostEditor(); }
        // The focused cell's in-place editor (of a column with a button editor) while the cell is edited.
        public BaseEdit ActiveEditor { get { return activeEditor; } }
        BaseEdit activeEditor;
        public void ShowEditor() { var g = Grid; if (g != null && g.CurrentCell != null) g.BeginEdit(true); if (ShownEditor != null) ShownEditor(this, EventArgs.Empty); }
        public void MoveFirst() { FocusedRowHandle = 0; }
        public void MoveNext() { if (FocusedRowHandle >= 0 && FocusedRowHandle < RowCount - 1) FocusedRowHandle = FocusedRowHandle + 1; }
        public void MovePrev() { if (FocusedRowHandle > 0) FocusedRowHandle = FocusedRowHandle - 1; }
        public bool IsLastRow { get { return FocusedRowHandle == RowCount - 1; } }
        public void RefreshData() { if (source != null) source.ResetBindings(false); UpdateFooter(); }
        public void LayoutChanged() { SyncColumns(); }
        public void BestFitColumns() { var g = Grid; if (g != null) g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells); }
        internal void BestFitColumn(GridColumn c) { var dc = GridColumnOf(c); if (dc != null) dc.Width = dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, true); }
        public GridColumn[] VisibleColumnsArray { get { return columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToArray(); } }
        public List<GridColumn> VisibleColumns { get { return columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToList(); } }
        public void ClearSorting() { foreach (var c in columns) c.SortOrder = ColumnSortOrder.None; }
        internal void ApplySort()
        {
            if (source == null || !source.SupportsSorting) return;
            var parts = sortInfo.Where(s => s.Column != null && s.SortOrder != ColumnSortOrder.None).Select(s => "[" + s.Column.FieldName + "]" + (s.SortOrder == ColumnSortOrder.Descending ? " DESC" : " ASC")).ToList();
            foreach (var c in columns) if (c.SortOrder != ColumnSortOrder.None && !sortInfo.Any(s => s.Column == c)) parts.Add("[" + c.FieldName + "]" + (c.SortOrder == ColumnSortOrder.Descending ? " DESC" : " ASC"));
            try { source.Sort = string.Join(", ", parts); } catch (ArgumentException) { }
        }
        public string ActiveFilterString { get { return activeFilterString; } set { activeFilterString = value ?? ""; ApplyFilter(); } }
        public string FindFilterText { get { return findFilterText; } set { findFilterText = value ?? ""; ApplyFilter(); } }
        void ApplyFilter()
        {
            if (source == null || !source.SupportsFiltering) return;
            var parts = new List<string>();
            if (!string.IsNullOrEmpty(activeFilterString)) parts.Add("(" + activeFilterString + ")");
            if (!string.IsNullOrEmpty(findFilterText))
            {
                var esc = findFilterText.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]");
                var ors = columns.Where(c => c.Visible && !string.IsNullOrEmpty(c.FieldName) && FieldType(c.FieldName) != typeof(byte[]))
                    .Select(c => "Convert([" + c.FieldName + "], 'System.String') LIKE '%" + esc + "%'").ToList();
                if (ors.Count > 0) parts.Add("(" + string.Join(" OR ", ors) + ")");
            }
            try { source.Filter = string.Join(" AND ", parts); } catch (Exception ex) when (ex is EvaluateException || ex is SyntaxErrorException || ex is ArgumentException) { }
            if (ColumnFilterChanged != null) ColumnFilterChanged(this, EventArgs.Empty);
            UpdateFooter();
        }
        internal object ComputeSummary(SummaryItemType type, string field)
        {
            var values = new List<object>();
            for (int i = 0; i < List.Count; i++)
            {
                var row = List[i];
                var d = row as DataRowView;
                if (d != null && d.IsNew && d.Row.RowState == DataRowState.Detached && i == List.Count - 1 && !d.IsEdit) continue;
                var p = TypeDescriptor.GetProperties(row).Find(field ?? "", true);
                values.Add(p == null ? null : p.GetValue(row));
            }
            switch (type)
            {
                case SummaryItemType.Count: return values.Count;
                case SummaryItemType.Sum: return values.Where(Numeric).Select(ToDecimal).Sum();
                case SummaryItemType.Average: var n = values.Where(Numeric).Select(ToDecimal).ToList(); return n.Count == 0 ? (object)0m : n.Average();
                case SummaryItemType.Min: var mi = values.Where(v => v != null && v != DBNull.Value).ToList(); return mi.Count == 0 ? null : mi.Min();
                case SummaryItemType.Max: var ma = values.Where(v => v != null && v != DBNull.Value).ToList(); return ma.Count == 0 ? null : ma.Max();
                default: return null;
            }
        }
        static bool Numeric(object v) { decimal d; return v != null && v != DBNull.Value && decimal.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out d); }
        static decimal ToDecimal(object v) { return decimal.Parse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture); }
        public void UpdateSummary() { UpdateFooter(); }
        internal virtual void UpdateFooter() { }
        internal virtual void ApplyOptions() { }
        // The rows as tab-separated text (header line first): what a print or an export of the view holds.
        internal string ToText()
        {
            var cols = VisibleColumnsArray;
            var sb = new System.Text.StringBuilder();
            sb.AppendLine(string.Join("\t", cols.Select(c => c.Caption)));
            for (int i = 0; i < RowCount; i++) sb.AppendLine(string.Join("\t", cols.Select(c => GetRowCellDisplayText(i, c))));
            var sums = cols.Select(c => c.Summary.Count > 0 && c.SummaryItem.SummaryType != SummaryItemType.None ? c.SummaryItem.ToString() : "").ToList();
            if (sums.Any(s => s != "")) sb.AppendLine(string.Join("\t", sums));
            return sb.ToString();
        }
        /// <summary>
        /// Only each column's name, field name, visibility, visible index and width are written, in
        /// this stub's own Layout element; DevExpress saves more of the view, such as sorting and
        /// filtering, in its own layout format.
        /// </summary>
        public void SaveLayoutToXml(string path)
        {
            new XElement("Layout", columns.Select(c => new XElement("Column", new XAttribute("Name", c.Name ?? ""), new XAttribute("FieldName", c.FieldName),
                new XAttribute("Visible", c.Visible), new XAttribute("VisibleIndex", c.VisibleIndex), new XAttribute("Width", c.Width)))).Save(path);
        }
        public void RestoreLayoutFromXml(string path)
        {
            if (!File.Exists(path)) return;
            BeginColumnsUpdate();
            try
            {
                foreach (var e in XElement.Load(path).Elements("Column"))
                {
                    var c = columns.ColumnByName((string)e.Attribute("Name")) ?? columns.ColumnByFieldName((string)e.Attribute("FieldName"));
                    if (c == null) continue;
                    c.Width = (int)e.Attribute("Width");
                    if ((bool)e.Attribute("Visible")) c.VisibleIndex = (int)e.Attribute("VisibleIndex"); else c.Visible = false;
                }
            }
            finally { EndColumnsUpdate(); }
        }
        public override void ShowPrintPreview() { DevExpress.XtraPrinting.PrintPreview.Show(Control == null ? "" : Control.FindForm() == null ? "" : Control.FindForm().Text, ToText()); }
        public override void Print() { DevExpress.XtraPrinting.PrintPreview.Print(ToText()); }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GridState { Normal, Editing, Selection, Sizing, ColumnDragging }
    public enum NewItemRowPosition { None, Top, Bottom }

    public class InitNewRowEventArgs : EventArgs
    {
        public InitNewRowEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
    }
    public delegate void InitNewRowEventHandler(object sender, InitNewRowEventArgs e);

    public class GridOptionsView
    {
        internal GridView Owner;
        bool showFooter, columnAutoWidth = true, showIndicator = true, showColumnHeaders = true, showAutoFilterRow, showGroupPanel = true;
        NewItemRowPosition newItemRowPosition;
        /// <summary>
        /// This has no effect: the stub has no group panel and no grouping, whereas DevExpress
        /// shows a group panel above the column headers by default.
        /// </summary>
        public bool ShowGroupPanel { get { return showGroupPanel; } set { showGroupPanel = value; } }
        public bool ShowFooter { get { return showFooter; } set { showFooter = value; Changed(); } }
        /// <summary>
        /// The setter calls ApplyOptions, but ApplyOptions never reads this flag, so no auto-filter
        /// row appears; DevExpress shows an editable filter row under the column headers.
        /// </summary>
        public bool ShowAutoFilterRow { get { return showAutoFilterRow; } set { showAutoFilterRow = value; Changed(); } }
        public bool ColumnAutoWidth { get { return columnAutoWidth; } set { columnAutoWidth = value; Changed(); } }
        public bool ShowIndicator { get { return showIndicator; } set { showIndicator = value; Changed(); } }
        public bool ShowColumnHeaders { get { return showColumnHeaders; } set { showColumnHeaders = value; Changed(); } }
        public NewItemRowPosition NewItemRowPosition { get { return newItemRowPosition; } set { newItemRowPosition = value; Changed(); } }
        /// <summary>
        /// Stored only; equal adjacent cells are never merged, whereas DevExpress merges them when
        /// this is true.
        /// </summary>
        public bool AllowCellMerge { get; set; }
        /// <summary>
        /// Both flags are stored only, and Appearance.EvenRow and Appearance.OddRow are never
        /// applied; DevExpress paints alternating rows with those appearances when the flags are
        /// set.
        /// </summary>
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        /// <summary>
        /// ShowPreview and PreviewFieldName are stored only, so no preview text shows under the
        /// rows, whereas DevExpress draws that field's text in a preview section below each row.
        /// </summary>
        public bool ShowPreview { get; set; }
        public bool AutoCalcPreviewLineCount { get; set; }
        public bool ShowHorzLines { get; set; } = true;
        public bool ShowVertLines { get; set; } = true;
        public bool RowAutoHeight { get; set; }
        public bool ShowDetailButtons { get; set; } = true;
        public DefaultBoolean ShowButtonMode { get; set; }
        void Changed() { if (Owner != null) Owner.ApplyOptionsInternal(); }
    }

    public class GridOptionsBehavior
    {
        internal GridView Owner;
        bool editable = true, readOnly, allowAddRows = true, allowDeleteRows = true;
        public bool Editable { get { return editable; } set { editable = value; Changed(); } }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; Changed(); } }
        public DefaultBoolean AllowAddRows { get { return allowAddRows ? DefaultBoolean.True : DefaultBoolean.False; } set { allowAddRows = value != DefaultBoolean.False; Changed(); } }
        public DefaultBoolean AllowDeleteRows { get { return allowDeleteRows ? DefaultBoolean.True : DefaultBoolean.False; } set { allowDeleteRows = value != DefaultBoolean.False; Changed(); } }
        public bool AllowIncrementalSearch { get; set; }
        public bool ImmediateUpdateRowPosition { get; set; }
        public EditorShowMode EditorShowMode { get; set; }
        void Changed() { if (Owner != null) Owner.ApplyOptionsInternal(); }
    }

    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }

    public class GridOptionsSelection
    {
        internal GridView Owner;
        bool multiSelect;
        public bool MultiSelect { get { return multiSelect; } set { multiSelect = value; if (Owner != null) Owner.ApplyOptionsInternal(); } }
        public GridMultiSelectMode MultiSelectMode { get; set; }
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool EnableAppearanceFocusedRow { get; set; } = true;
    }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }

    public class GridOptionsCustomization
    {
        public bool AllowGroup { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool AllowRowSizing { get; set; }
    }

    public class ColumnViewOptionsFind
    {
        internal GridView Owner;
        bool alwaysVisible;
        public bool AlwaysVisible { get { return alwaysVisible; } set { alwaysVisible = value; if (Owner != null) Owner.ApplyOptionsInternal(); } }
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
        public bool ShowClearButton { get; set; } = true;
    }

    public class GridOptionsMenu
    {
        public bool EnableColumnMenu { get; set; } = true;
        public bool EnableFooterMenu { get; set; } = true;
        public bool EnableGroupPanelMenu { get; set; } = true;
    }

    public class GridOptionsPrint
    {
        public bool AutoWidth { get; set; } = true;
        public bool PrintHorzLines { get; set; } = true;
        public bool PrintVertLines { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool UsePrintStyles { get; set; } = true;
        public bool ExpandAllDetails { get; set; }
    }

    public class GridOptionsNavigation
    {
        public bool EnterMoveNextColumn { get; set; }
    }

    public class GridOptionsDetail
    {
        public bool EnableMasterViewMode { get; set; } = true;
    }

    public class GridViewAppearances : IEnumerable<AppearanceObject>
    {
        // Every appearance of the view, each named after its property.
        public IEnumerator<AppearanceObject> GetEnumerator()
        {
            foreach (var p in GetType().GetProperties())
            {
                var a = p.GetValue(this, null) as AppearanceObject;
                if (a == null) continue;
                a.Name = p.Name;
                yield return a;
            }
        }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject FocusedRow { get; } = new AppearanceObject();
        public AppearanceObject HeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject FooterPanel { get; } = new AppearanceObject();
        public AppearanceObject EvenRow { get; } = new AppearanceObject();
        public AppearanceObject OddRow { get; } = new AppearanceObject();
        public AppearanceObject Preview { get; } = new AppearanceObject();
        public AppearanceObject ViewCaption { get; } = new AppearanceObject();
        public AppearanceObject Empty { get; } = new AppearanceObject();
    }

    public class GridView : ColumnView
    {
        readonly GridOptionsView optionsView = new GridOptionsView();
        readonly GridOptionsBehavior optionsBehavior = new GridOptionsBehavior();
        readonly GridOptionsSelection optionsSelection = new GridOptionsSelection();
        readonly ColumnViewOptionsFind optionsFind = new ColumnViewOptionsFind();
        readonly GridViewAppearances appearance = new GridViewAppearances(), appearancePrint = new GridViewAppearances();
        readonly GridGroupSummaryItemCollection groupSummary = new GridGroupSummaryItemCollection();
        public GridView()
        {
            optionsView.Owner = this; optionsBehavior.Owner = this; optionsSelection.Owner = this; optionsFind.Owner = this;
        }
        public GridView(GridControl grid) : this() { GridControl = grid; }
        public GridOptionsView OptionsView { get { return optionsView; } }
        public GridOptionsBehavior OptionsBehavior { get { return optionsBehavior; } }
        public GridOptionsSelection OptionsSelection { get { return optionsSelection; } }
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public ColumnViewOptionsFind OptionsFind { get { return optionsFind; } }
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        public GridOptionsPrint OptionsPrint { get; } = new GridOptionsPrint();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridViewAppearances Appearance { get { return appearance; } }
        public override GridViewAppearances AppearancePrint { get { return appearancePrint; } }
        public GridGroupSummaryItemCollection GroupSummary { get { return groupSummary; } }
        public Rectangle CustomizationFormBounds { get; set; }
        public string PreviewFieldName { get; set; }
        public string ViewCaption { get; set; }
        public int ColumnPanelRowHeight
        {
            get { return Grid == null ? -1 : Grid.ColumnHeadersHeight; }
            set { if (Grid != null && value > 0) { Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing; Grid.ColumnHeadersHeight = value; } }
        }
        /// <summary>
        /// Stored but never given to the DataGridView rows, whereas DevExpress sets the height of
        /// the data rows from it.
        /// </summary>
        public int RowHeight { get; set; }
        public GridState State { get { return Grid != null && Grid.IsCurrentCellInEditMode ? GridState.Editing : GridState.Normal; } }
        internal void ApplyOptionsInternal() { ApplyOptions(); UpdateFooter(); }
        internal override void ApplyOptions()
        {
            var g = Grid;
            if (g == null) return;
            g.ReadOnly = !Editable;
            // Top and Bottom both turn on the DataGridView's own new row, which always sits below
            // the last row, and it stays hidden while the list is empty; DevExpress puts the new
            // item row above the data for Top and shows it over an empty list too.
            g.AllowUserToAddRows = Editable && optionsView.NewItemRowPosition != NewItemRowPosition.None && OptionsBehavior.AllowAddRows != DefaultBoolean.False && DataSource != null && ((BindingSource)DataSource).AllowNew
                // Mono's DataGridView takes a fill of an empty list for the user entering its new row, and adds one.
                && ((BindingSource)DataSource).Count > 0;
            g.AllowUserToDeleteRows = Editable && OptionsBehavior.AllowDeleteRows != DefaultBoolean.False;
            g.MultiSelect = optionsSelection.MultiSelect;
            g.SelectionMode = optionsSelection.MultiSelect && optionsSelection.MultiSelectMode == GridMultiSelectMode.RowSelect ? DataGridViewSelectionMode.FullRowSelect : DataGridViewSelectionMode.RowHeaderSelect;
            g.RowHeadersVisible = optionsView.ShowIndicator;
            g.ColumnHeadersVisible = optionsView.ShowColumnHeaders;
            g.AutoSizeColumnsMode = optionsView.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            appearance.Row.ApplyTo(g.DefaultCellStyle);
            appearance.HeaderPanel.ApplyTo(g.ColumnHeadersDefaultCellStyle);
            // The find box appears only through OptionsFind.AlwaysVisible, whereas DevExpress also
            // opens its find panel when the user presses Ctrl+F in the grid.
            Control.FindBox.Visible = optionsFind.AlwaysVisible || Control.FindBox.Visible;
            Control.Footer.Visible = optionsView.ShowFooter;
        }
        // One label a column with a summary, under the columns.
        internal override void UpdateFooter()
        {
            if (Control == null || !optionsView.ShowFooter) return;
            var f = Control.Footer;
            f.SuspendLayout();
            f.Controls.Clear();
            foreach (var c in VisibleColumnsArray)
                foreach (var s in c.Summary)
                    if (s.SummaryType != SummaryItemType.None)
                    {
                        var l = new Label { AutoSize = true, Text = (string.IsNullOrEmpty(s.DisplayFormat) ? c.Caption + ": " : "") + s.GetDisplayText(s.SummaryValue, false), Tag = s };
                        c.AppearanceFooter.ApplyTo(l);
                        f.Controls.Add(l);
                    }
            f.ResumeLayout();
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public class GridHitInfo
    {
        public int RowHandle { get; set; }
        public GridColumn Column { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public class BandedGridColumn : GridColumn
    {
        public GridBand OwnerBand { get; set; }
        public int RowIndex { get; set; }
    }

    public class GridBandColumnCollection : System.Collections.ObjectModel.Collection<BandedGridColumn>
    {
        internal GridBand Owner;
        protected override void InsertItem(int index, BandedGridColumn item) { item.OwnerBand = Owner; base.InsertItem(index, item); }
        public void AddRange(BandedGridColumn[] columns) { foreach (var c in columns) Add(c); }
    }

    public class GridBand
    {
        readonly GridBandColumnCollection columns = new GridBandColumnCollection();
        readonly GridBandCollection children = new GridBandCollection();
        public GridBand() { columns.Owner = this; Visible = true; }
        public string Caption { get; set; }
        public string Name { get; set; }
        public int VisibleIndex { get; set; }
        public int Width { get; set; }
        public bool Visible { get; set; }
        public int MinWidth { get; set; }
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public DevExpress.XtraGrid.Columns.OptionsColumn OptionsBand { get; } = new DevExpress.XtraGrid.Columns.OptionsColumn();
        public GridBandColumnCollection Columns { get { return columns; } }
        public GridBandCollection Children { get { return children; } }
    }

    public class GridBandCollection : System.Collections.ObjectModel.Collection<GridBand>
    {
        public void AddRange(GridBand[] bands) { foreach (var b in bands) Add(b); }
    }

    public class BandedGridView : GridView
    {
        /// <summary>
        /// Bands are only stored: no band headers are drawn, and the columns show as in a plain
        /// GridView, ignoring OwnerBand and RowIndex. DevExpress draws band headers over their
        /// columns.
        /// </summary>
        readonly GridBandCollection bands = new GridBandCollection();
        public BandedGridView() { }
        public BandedGridView(GridControl grid) : base(grid) { }
        public GridBandCollection Bands { get { return bands; } }
    }

    public class AdvBandedGridView : BandedGridView
    {
        public AdvBandedGridView() { }
        public AdvBandedGridView(GridControl grid) : base(grid) { }
    }
}
