// Stand-in for DevExpress.XtraEditors (forms, editors, repository items, editor buttons, masks) over System.Windows.Forms.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom }

    public class MaskProperties
    {
        public MaskType MaskType { get; set; }
        public string EditMask { get; set; }
        public bool UseMaskAsDisplayFormat { get; set; }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, Minus, Plus, Delete, OK, Undo, Redo, Search, Clear, DropDown }
    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum EditValueChangedFiringMode { Default, Buffered }
    public enum ExceptionMode { Default, DisplayError, ThrowException, NoAction, Ignore }
    public enum PictureSizeMode { Clip, Stretch, Zoom, Squeeze, StretchHorizontal, StretchVertical }
    public enum ShowDropDown { SingleClick, DoubleClick, Never }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }

    public class EditorButton
    {
        public EditorButton() : this(ButtonPredefines.Ellipsis) { }
        public EditorButton(ButtonPredefines kind) { Kind = kind; Visible = true; Enabled = true; Width = -1; Caption = ""; }
        /// <summary>
        /// imageLocation, appearance and enableImageTransparency are taken but not kept in this
        /// stub, while DevExpress stores them on the button as its image location, appearance and
        /// image transparency settings.
        /// </summary>
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft,
            ImageLocation imageLocation, Image image, KeyShortcut shortcut, AppearanceObject appearance, string toolTip,
            object tag, SuperToolTip superTip, bool enableImageTransparency)
        {
            Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft;
            Image = image; Shortcut = shortcut; ToolTip = toolTip; Tag = tag; SuperTip = superTip;
        }
        public ButtonPredefines Kind { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; }
        public bool Enabled { get { return enabled; } set { enabled = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        bool enabled, visible;
        public bool IsLeft { get; set; }
        public Image Image { get; set; }
        public KeyShortcut Shortcut { get; set; }
        public string ToolTip { get; set; }
        public object Tag { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public int Index { get { return Collection == null ? -1 : Collection.IndexOf(this); } }
        internal EditorButtonCollection Collection;
        void Changed() { if (Collection != null) Collection.OnChanged(); }
        internal string Glyph
        {
            get
            {
                if (!string.IsNullOrEmpty(Caption)) return Caption;
                switch (Kind)
                {
                    case ButtonPredefines.Combo: case ButtonPredefines.DropDown: case ButtonPredefines.Down: return "▼";
                    case ButtonPredefines.Delete: case ButtonPredefines.Close: case ButtonPredefines.Clear: return "X";
                    case ButtonPredefines.Plus: return "+";
                    case ButtonPredefines.Minus: return "-";
                    case ButtonPredefines.Right: return ">";
                    case ButtonPredefines.Left: return "<";
                    case ButtonPredefines.Up: return "▲";
                    case ButtonPredefines.OK: return "OK";
                    case ButtonPredefines.Search: return "?";
                    default: return "...";
                }
            }
        }
    }

    public class EditorButtonCollection : System.Collections.ObjectModel.Collection<EditorButton>
    {
        internal event EventHandler CollectionChanged;
        internal void OnChanged() { if (CollectionChanged != null) CollectionChanged(this, EventArgs.Empty); }
        protected override void InsertItem(int index, EditorButton item) { item.Collection = this; base.InsertItem(index, item); OnChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); OnChanged(); }
        protected override void ClearItems() { base.ClearItems(); OnChanged(); }
        public void AddRange(EditorButton[] buttons) { foreach (var b in buttons) Add(b); }
    }

    public class ButtonPressedEventArgs : EventArgs
    {
        public ButtonPressedEventArgs(EditorButton button) { Button = button; }
        public EditorButton Button { get; private set; }
    }
    public delegate void ButtonPressedEventHandler(object sender, ButtonPressedEventArgs e);

    public class ChangingEventArgs : CancelEventArgs
    {
        public ChangingEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; private set; }
        public object NewValue { get; set; }
    }
    public delegate void ChangingEventHandler(object sender, ChangingEventArgs e);

    public class LookUpColumnInfo
    {
        public LookUpColumnInfo() { Visible = true; Caption = ""; FieldName = ""; }
        public LookUpColumnInfo(string fieldName) : this() { FieldName = fieldName; Caption = fieldName; }
        public LookUpColumnInfo(string fieldName, string caption) : this(fieldName) { Caption = caption; }
        public LookUpColumnInfo(string fieldName, string caption, int width) : this(fieldName, caption) { Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment)
            : this(fieldName, caption, width) { FormatType = formatType; FormatString = formatString; Visible = visible; Alignment = alignment; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, DevExpress.Data.ColumnSortOrder sortOrder)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment) { SortOrder = sortOrder; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; }
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; }
        public bool Visible { get; set; }
        public HorzAlignment Alignment { get; set; }
        public DevExpress.Data.ColumnSortOrder SortOrder { get; set; }
    }

    public class LookUpColumnInfoCollection : System.Collections.ObjectModel.Collection<LookUpColumnInfo>
    {
        public void AddRange(LookUpColumnInfo[] columns) { foreach (var c in columns) Add(c); }
        public LookUpColumnInfo this[string fieldName] { get { return this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)); } }
    }

    public class ComboBoxItemCollection : System.Collections.ObjectModel.Collection<object>
    {
        internal event EventHandler CollectionChanged;
        protected override void InsertItem(int index, object item) { base.InsertItem(index, item); if (CollectionChanged != null) CollectionChanged(this, EventArgs.Empty); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); if (CollectionChanged != null) CollectionChanged(this, EventArgs.Empty); }
        protected override void ClearItems() { base.ClearItems(); if (CollectionChanged != null) CollectionChanged(this, EventArgs.Empty); }
        public void AddRange(object[] items) { foreach (var i in items) Add(i); }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItem : Component, ISupportInitialize
    {
        readonly AppearanceObject appearance = new AppearanceObject(), appearanceReadOnly = new AppearanceObject(),
            appearanceDisabled = new AppearanceObject(), appearanceFocused = new AppearanceObject();
        readonly FormatInfo displayFormat = new FormatInfo(), editFormat = new FormatInfo();
        readonly MaskProperties mask = new MaskProperties();
        bool readOnly;
        internal BaseEdit OwnerEdit;
        public RepositoryItem() { AutoHeight = true; NullText = ""; }
        public string Name { get; set; }
        public AppearanceObject Appearance { get { return appearance; } }
        public AppearanceObject AppearanceReadOnly { get { return appearanceReadOnly; } }
        public AppearanceObject AppearanceDisabled { get { return appearanceDisabled; } }
        public AppearanceObject AppearanceFocused { get { return appearanceFocused; } }
        public FormatInfo DisplayFormat { get { return displayFormat; } }
        public FormatInfo EditFormat { get { return editFormat; } }
        /// <summary>
        /// In this stub the mask only steers how typed text is parsed and, with
        /// UseMaskAsDisplayFormat, how a value is formatted; nothing limits what is typed, while
        /// DevExpress editors enforce the edit mask on input.
        /// </summary>
        public MaskProperties Mask { get { return mask; } }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        public bool AutoHeight { get; set; }
        public BorderStyles BorderStyle { get; set; }
        public string NullText { get; set; }
        /// <summary>
        /// The firing mode is only stored in this stub, so EditValueChanged fires on each change;
        /// in DevExpress, Buffered mode delays the event until the value has stopped changing for a
        /// moment.
        /// </summary>
        public EditValueChangedFiringMode EditValueChangedFiringMode { get; set; }
        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;
        internal void RaiseEditValueChanged(object sender, EventArgs e) { if (EditValueChanged != null) EditValueChanged(sender, e); }
        internal void RaiseEditValueChanging(object sender, ChangingEventArgs e) { if (EditValueChanging != null) EditValueChanging(sender, e); }
        public virtual void BeginInit() { }
        public virtual void EndInit() { if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); }
        // Text shown for a value: the display format, else the numeric mask used as format, else the value itself.
        public virtual string GetDisplayText(object value)
        {
            if (value == null || value == DBNull.Value) return NullText ?? "";
            if (displayFormat.FormatType != FormatType.None && !string.IsNullOrEmpty(displayFormat.FormatString)) return displayFormat.GetDisplayText(value);
            if (mask.UseMaskAsDisplayFormat && !string.IsNullOrEmpty(mask.EditMask) && (mask.MaskType == MaskType.Numeric || mask.MaskType == MaskType.DateTime))
            {
                try { return string.Format(CultureInfo.CurrentCulture, "{0:" + mask.EditMask + "}", value); } catch (FormatException) { }
            }
            if (value is DateTime) return ((DateTime)value).TimeOfDay == TimeSpan.Zero ? ((DateTime)value).ToShortDateString() : value.ToString();
            return Convert.ToString(value, CultureInfo.CurrentCulture);
        }
        internal virtual object ParseText(string text, object previous)
        {
            if (mask.MaskType == MaskType.Numeric || previous is decimal || previous is double || previous is int || previous is float)
            {
                decimal d;
                if (string.IsNullOrWhiteSpace(text)) return previous is int ? (object)0 : 0m;
                if (decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, out d)) return d;
                return previous;
            }
            if (mask.MaskType == MaskType.DateTime || previous is DateTime)
            {
                DateTime dt;
                if (string.IsNullOrWhiteSpace(text)) return null;
                if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out dt)) return dt;
                return previous;
            }
            return text;
        }
        internal virtual BaseEdit CreateEditor() { return new TextEdit(); }
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        public int MaxLength { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public char PasswordChar { get; set; }
        public bool UseSystemPasswordChar { get; set; }
        internal override BaseEdit CreateEditor() { return new TextEdit(); }
    }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        readonly EditorButtonCollection buttons = new EditorButtonCollection();
        TextEditStyles textEditStyle;
        public RepositoryItemButtonEdit() { buttons.CollectionChanged += (s, e) => { if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); }; }
        public EditorButtonCollection Buttons { get { return buttons; } }
        public TextEditStyles TextEditStyle { get { return textEditStyle; } set { textEditStyle = value; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;
        internal void RaiseButtonClick(object sender, ButtonPressedEventArgs e) { if (ButtonClick != null) ButtonClick(sender, e); }
        internal void RaiseButtonPressed(object sender, ButtonPressedEventArgs e) { if (ButtonPressed != null) ButtonPressed(sender, e); }
        internal override BaseEdit CreateEditor() { return new ButtonEdit(); }
    }

    public class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        readonly AppearanceObject appearanceDropDown = new AppearanceObject();
        public AppearanceObject AppearanceDropDown { get { return appearanceDropDown; } }
        public int PopupWidth { get; set; }
        public ShowDropDown ShowDropDown { get; set; }
        public event CancelEventHandler QueryPopUp;
        public event EventHandler Popup;
        /// <summary>
        /// Popup is raised here as soon as no QueryPopUp handler cancels, before any list is shown;
        /// DevExpress raises Popup after the popup window has opened.
        /// </summary>
        internal bool RaiseQueryPopUp(object sender)
        {
            var e = new CancelEventArgs();
            if (QueryPopUp != null) QueryPopUp(sender, e);
            if (!e.Cancel && Popup != null) Popup(sender, EventArgs.Empty);
            return !e.Cancel;
        }
    }

    public class RepositoryItemLookUpEditBase : RepositoryItemPopupBase
    {
        object dataSource;
        string displayMember = "", valueMember = "";
        public object DataSource { get { return dataSource; } set { dataSource = value; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        public string DisplayMember { get { return displayMember; } set { displayMember = value ?? ""; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        public string ValueMember { get { return valueMember; } set { valueMember = value ?? ""; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        public int DropDownRows { get; set; }
        public bool ShowHeader { get; set; }
        public bool ShowFooter { get; set; }
        // Rows of the data source as a list (DataView rows, list items).
        internal IList GetRows()
        {
            var ds = dataSource;
            if (ds == null) return new object[0];
            if (ds is BindingSource) return ((BindingSource)ds).List;
            if (ds is DataTable) return ((DataTable)ds).DefaultView;
            if (ds is DataView) return (DataView)ds;
            if (ds is DataSet && ((DataSet)ds).Tables.Count > 0) return ((DataSet)ds).Tables[0].DefaultView;
            if (ds is IListSource) return ((IListSource)ds).GetList();
            if (ds is IList) return (IList)ds;
            if (ds is IEnumerable) return ((IEnumerable)ds).Cast<object>().ToList();
            return new object[0];
        }
        internal static object GetField(object row, string field)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(field)) return row;
            var props = TypeDescriptor.GetProperties(row);
            var p = props.Find(field, true);
            return p == null ? null : p.GetValue(row);
        }
        internal object KeyOf(object row) { return GetField(row, valueMember); }
        internal string DisplayOf(object row) { return Convert.ToString(GetField(row, string.IsNullOrEmpty(displayMember) ? valueMember : displayMember)); }
        internal static bool SameValue(object a, object b)
        {
            if (a == null || a == DBNull.Value) return b == null || b == DBNull.Value;
            if (b == null || b == DBNull.Value) return false;
            if (a.Equals(b)) return true;
            return string.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase);
        }
        public object GetDataSourceRowByKeyValue(object keyValue)
        {
            foreach (var r in GetRows()) if (SameValue(KeyOf(r), keyValue)) return r;
            return null;
        }
        public override string GetDisplayText(object value)
        {
            if (value == null || value == DBNull.Value) return NullText ?? "";
            var r = GetDataSourceRowByKeyValue(value);
            return r == null ? Convert.ToString(value) : DisplayOf(r);
        }
        internal override object ParseText(string text, object previous) { return previous; }
    }

    public class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        readonly LookUpColumnInfoCollection columns = new LookUpColumnInfoCollection();
        public LookUpColumnInfoCollection Columns { get { return columns; } }
        // Widens the popup to the longest display text.
        public void BestFit()
        {
            int w = 0;
            using (var f = new Font(Control.DefaultFont, FontStyle.Regular))
                foreach (var r in GetRows()) w = Math.Max(w, TextRenderer.MeasureText(DisplayOf(r), f).Width + 20);
            PopupWidth = w;
        }
        /// <summary>
        /// In this stub only a source whose rows come as a DataView (a DataTable, a DataView, a
        /// DataSet's first table or a BindingSource over one) gets columns, one per table column,
        /// and a list of objects leaves Columns empty; DevExpress also builds columns from the
        /// properties of list items.
        /// </summary>
        public void PopulateColumns()
        {
            columns.Clear();
            var rows = GetRows();
            if (rows is DataView) foreach (DataColumn c in ((DataView)rows).Table.Columns) columns.Add(new LookUpColumnInfo(c.ColumnName));
        }
        internal override BaseEdit CreateEditor() { return new LookUpEdit(); }
    }

    public class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        readonly ComboBoxItemCollection items = new ComboBoxItemCollection();
        public RepositoryItemComboBox() { items.CollectionChanged += (s, e) => { if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); }; }
        public ComboBoxItemCollection Items { get { return items; } }
        internal override object ParseText(string text, object previous) { return text; }
        internal override BaseEdit CreateEditor() { return new ComboBoxEdit(); }
    }

    public class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        readonly RepositoryItemButtonEdit vistaTimeProperties = new RepositoryItemButtonEdit();
        public RepositoryItemButtonEdit VistaTimeProperties { get { return vistaTimeProperties; } }
        internal override object ParseText(string text, object previous)
        {
            DateTime dt;
            if (string.IsNullOrWhiteSpace(text)) return null;
            return DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out dt) ? dt : previous;
        }
        public override string GetDisplayText(object value)
        {
            if (value is DateTime && DisplayFormat.FormatType == FormatType.None && !Mask.UseMaskAsDisplayFormat) return ((DateTime)value).ToShortDateString();
            return base.GetDisplayText(value);
        }
        internal override BaseEdit CreateEditor() { return new DateEdit(); }
    }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        public RepositoryItemCheckEdit() { ValueChecked = true; ValueUnchecked = false; }
        public string Caption { get; set; }
        public object ValueChecked { get; set; }
        public object ValueUnchecked { get; set; }
        internal override BaseEdit CreateEditor() { return new CheckEdit(); }
    }

    public class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; }
        public bool WordWrap { get; set; }
        internal override BaseEdit CreateEditor() { return new MemoEdit(); }
    }

    public class RepositoryItemMemoExEdit : RepositoryItemPopupBase
    {
        public ScrollBars ScrollBars { get; set; }
        public bool ShowIcon { get; set; }
    }

    public class RepositoryItemSpinEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemSpinEdit() { Increment = 1; }
        public decimal Increment { get; set; }
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        internal override object ParseText(string text, object previous)
        {
            decimal d;
            return decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, out d) ? d : previous ?? 0m;
        }
        internal override BaseEdit CreateEditor() { return new SpinEdit(); }
    }

    public class RepositoryItemCalcEdit : RepositoryItemPopupBase
    {
        internal override object ParseText(string text, object previous)
        {
            decimal d;
            return decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, out d) ? d : previous ?? 0m;
        }
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        PictureSizeMode sizeMode;
        public PictureSizeMode SizeMode { get { return sizeMode; } set { sizeMode = value; if (OwnerEdit != null) OwnerEdit.OnPropertiesChanged(); } }
        internal override BaseEdit CreateEditor() { return new PictureEdit(); }
    }

    public class RepositoryItemCollection : System.Collections.ObjectModel.Collection<RepositoryItem>
    {
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) Add(i); }
    }
}

namespace DevExpress.XtraEditors
{
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }

    public class XtraForm : Form
    {
        public XtraForm() { }
        static readonly System.Reflection.MethodInfo onValidating = typeof(Control).GetMethod("OnValidating", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
        static readonly System.Reflection.MethodInfo onValidated = typeof(Control).GetMethod("OnValidated", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
        // Mono's ContainerControl.Validate does nothing: here the focused control and its parents up to the form are
        // validated, as Windows Forms does, so that their data bindings write the edited value.
        public new bool Validate()
        {
            for (Control c = ActiveControl; c != null && c != this; c = c.Parent)
            {
                if (!c.CausesValidation) continue;
                var e = new CancelEventArgs();
                onValidating.Invoke(c, new object[] { e });
                if (e.Cancel) return false;
                onValidated.Invoke(c, new object[] { EventArgs.Empty });
            }
            return true;
        }
        // On close Windows Forms validates the focused control only; Mono's close validates every child, whose
        // bindings then write their values back and leave unchanged rows modified.
        bool closing;
        protected override void WndProc(ref Message m)
        {
            if (m.Msg != 0x0010) { base.WndProc(ref m); return; }
            closing = true;
            try { base.WndProc(ref m); } finally { closing = false; }
        }
        public override bool ValidateChildren()
        {
            if (!closing) return base.ValidateChildren();
            closing = false;
            return Validate();
        }
        // Windows Forms centres a window on the screen before its Load handlers run (they may place it themselves); Mono
        // centres it after them.
        protected override void OnLoad(EventArgs e)
        {
            if (!IsMdiChild && StartPosition == FormStartPosition.CenterScreen) { CenterToScreen(); StartPosition = FormStartPosition.Manual; }
            base.OnLoad(e);
        }
        // Mono recreates a shown window when ShowInTaskbar changes, and calls other threads marshal to it (Invoke) in the
        // meantime are lost; once the window exists the value is only kept (Xvfb has no task bar to show it in).
        bool showInTaskbar = true;
        public new bool ShowInTaskbar
        {
            get { return showInTaskbar; }
            set { showInTaskbar = value; if (!IsHandleCreated) base.ShowInTaskbar = value; }
        }
    }

    public static class XtraMessageBox
    {
        public static DialogResult Show(string text) { return MessageBox.Show(text); }
        public static DialogResult Show(string text, string caption) { return MessageBox.Show(text, caption); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(text, caption, buttons); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(text, caption, buttons, icon); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton) { return MessageBox.Show(text, caption, buttons, icon, defaultButton); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(owner, text, caption, buttons, icon); }
    }

    public class DXErrorProvider : Component
    {
        readonly ErrorProvider inner = new ErrorProvider();
        public DXErrorProvider() { }
        public DXErrorProvider(IContainer container) { container.Add(this); }
        public ContainerControl ContainerControl { get { return inner.ContainerControl; } set { inner.ContainerControl = value; } }
        public void SetError(Control control, string text) { inner.SetError(control, text); }
        public string GetError(Control control) { return inner.GetError(control); }
        public void ClearErrors() { inner.Clear(); }
    }

    public class LabelControl : Label
    {
        readonly AppearanceObject appearance = new AppearanceObject();
        public LabelControl() { AutoSize = true; appearance.Changed += (s, e) => appearance.ApplyTo(this); }
        public AppearanceObject Appearance { get { return appearance; } }
        public object StyleController { get; set; }
    }

    public class SimpleButton : Button
    {
        readonly AppearanceObject appearance = new AppearanceObject();
        public SimpleButton() { appearance.Changed += (s, e) => appearance.ApplyTo(this); TextImageRelation = TextImageRelation.ImageBeforeText; }
        public AppearanceObject Appearance { get { return appearance; } }
        public ImageLocation ImageLocation
        {
            get { return imageLocation; }
            // In this stub every location but MiddleCenter puts the image before the text, whereas
            // DevExpress places the image at the chosen position, above the text for TopCenter for
            // example.
            set { imageLocation = value; TextImageRelation = value == ImageLocation.MiddleCenter ? TextImageRelation.Overlay : TextImageRelation.ImageBeforeText; }
        }
        ImageLocation imageLocation;
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public object StyleController { get; set; }
    }

    public class PanelControl : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        readonly AppearanceObject appearance = new AppearanceObject();
        public PanelControl() { appearance.Changed += (s, e) => appearance.ApplyTo(this); }
        public AppearanceObject Appearance { get { return appearance; } }
        public new BorderStyles BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }
        BorderStyles borderStyle;
    }

    // Base of every editor: a value (EditValue) with changing/changed events, and its settings (Properties).
    public class BaseEdit : Control, ISupportInitialize
    {
        protected RepositoryItem properties;
        object editValue;
        object oldEditValue;
        bool updating;
        public BaseEdit()
        {
            properties = CreateRepositoryItem();
            properties.OwnerEdit = this;
            Size = new Size(100, 20);
        }
        protected virtual RepositoryItem CreateRepositoryItem() { return new RepositoryItem(); }
        public RepositoryItem Properties { get { return properties; } }
        /// <summary>
        /// StyleController, ToolTip and SuperTip are only stored in this stub: no style is applied
        /// and no tip appears, whereas DevExpress applies a style controller's appearance and shows
        /// the tips when the pointer rests on the editor.
        /// </summary>
        public object StyleController { get; set; }
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public BorderStyles BorderStyle { get { return properties.BorderStyle; } set { properties.BorderStyle = value; } }
        public bool ReadOnly { get { return properties.ReadOnly; } set { properties.ReadOnly = value; } }
        // Enter moves the focus on to the next control.
        public bool EnterMoveNextControl { get; set; }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled && EnterMoveNextControl && e.KeyCode == Keys.Enter && e.Modifiers == Keys.None && Parent != null)
            {
                e.Handled = true;
                Parent.SelectNextControl(this, true, true, true, true);
            }
        }
        public virtual object EditValue
        {
            get { return editValue; }
            set { SetEditValue(value, true); }
        }
        public object OldEditValue { get { return oldEditValue; } }
        public bool IsModified { get; set; }
        public event ChangingEventHandler EditValueChanging;
        public event EventHandler EditValueChanged;
        public event EventHandler Modified;
        // Sets the value; returns False when a handler of EditValueChanging cancelled it.
        internal bool SetEditValue(object value, bool updateDisplay)
        {
            if (value == DBNull.Value) value = null;
            if (RepositoryItemLookUpEditBase.SameValue(editValue, value) && (editValue == null) == (value == null) && (editValue == null || editValue.GetType() == value.GetType()))
            {
                if (updateDisplay) UpdateDisplay();
                return true;
            }
            // A value that the bound field already holds comes from the data source: no edit, so no changing event.
            // The changing event shows the empty value of an editor bound to data as DBNull, as the data source holds it.
            object field;
            bool bound = TryGetBoundValue(out field);
            var e = new ChangingEventArgs(editValue ?? (bound ? DBNull.Value : null), value);
            if (!updating && !(bound && RepositoryItemLookUpEditBase.SameValue(field, value)))
            {
                if (EditValueChanging != null) EditValueChanging(this, e);
                properties.RaiseEditValueChanging(this, e);
                if (e.Cancel) { UpdateDisplay(); return false; }
            }
            oldEditValue = editValue;
            editValue = e.NewValue == DBNull.Value ? null : e.NewValue;
            if (updateDisplay) UpdateDisplay();
            if (!updating)
            {
                IsModified = true;
                OnEditValueChanged();
            }
            return true;
        }
        protected virtual void OnEditValueChanged()
        {
            if (EditValueChanged != null) EditValueChanged(this, EventArgs.Empty);
            properties.RaiseEditValueChanged(this, EventArgs.Empty);
            if (Modified != null) Modified(this, EventArgs.Empty);
            WriteBoundValue();
        }
        // Windows Forms shows a change of the current row's field in the controls bound to it (the currency manager
        // pushes the row when its list reports the item changed); Mono's does not, so an editor reads its bound value.
        readonly HashSet<IBindingList> watchedLists = new HashSet<IBindingList>();
        protected override void OnBindingContextChanged(EventArgs e)
        {
            base.OnBindingContextChanged(e);
            foreach (Binding b in DataBindings)
            {
                var cm = b.BindingManagerBase as CurrencyManager;
                var list = cm == null ? null : cm.List as IBindingList;
                if (b.PropertyName != "EditValue" || list == null || !watchedLists.Add(list)) continue;
                list.ListChanged += (s, a) =>
                {
                    if (a.ListChangedType != ListChangedType.ItemChanged || a.NewIndex != cm.Position) return;
                    foreach (Binding d in DataBindings) if (d.PropertyName == "EditValue" && d.BindingManagerBase == cm && d.IsBinding) d.ReadValue();
                };
            }
        }
        // Windows Forms pulls a bound value on validation only when the control changed it; Mono's binding writes it
        // always, which leaves an unchanged row modified. A value the field already holds is not written again.
        protected override void OnValidating(CancelEventArgs e)
        {
            object field;
            var held = TryGetBoundValue(out field) && RepositoryItemLookUpEditBase.SameValue(field, editValue)
                ? DataBindings.Cast<Binding>().Where(b => b.PropertyName == "EditValue" && b.DataSourceUpdateMode == DataSourceUpdateMode.OnValidation).ToList()
                : new List<Binding>();
            foreach (var b in held) b.DataSourceUpdateMode = DataSourceUpdateMode.Never;
            try { base.OnValidating(e); }
            finally
            {
                foreach (var b in held) b.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation;
                if (held.Count > 0) WriteBoundValue(); // a value that a Validating handler set is written
            }
        }
        // The value of the field that the EditValue binding shows (in its current row); False when there is none.
        bool TryGetBoundValue(out object field)
        {
            field = null;
            foreach (Binding b in DataBindings)
            {
                if (b.PropertyName != "EditValue" || b.BindingManagerBase == null) continue;
                object row;
                try { row = b.BindingManagerBase.Count > 0 ? b.BindingManagerBase.Current : null; } catch (IndexOutOfRangeException) { row = null; }
                var p = row == null ? null : TypeDescriptor.GetProperties(row).Find(b.BindingMemberInfo.BindingField, true);
                if (p == null) continue;
                field = p.GetValue(row);
                return true;
            }
            return false;
        }
        // Windows Forms writes an edited value to its data source when the binding manager ends the edit; Mono's
        // CurrencyManager.EndCurrentEdit does not, so a changed value is written here (only when it differs).
        void WriteBoundValue()
        {
            foreach (Binding b in DataBindings)
            {
                if (b.PropertyName != "EditValue" || b.DataSourceUpdateMode == DataSourceUpdateMode.Never || b.BindingManagerBase == null) continue;
                object row;
                try { row = b.BindingManagerBase.Count > 0 ? b.BindingManagerBase.Current : null; } catch (IndexOutOfRangeException) { row = null; }
                var p = row == null ? null : TypeDescriptor.GetProperties(row).Find(b.BindingMemberInfo.BindingField, true);
                if (p != null && !RepositoryItemLookUpEditBase.SameValue(p.GetValue(row), editValue)) b.WriteValue();
            }
        }
        // A grid cell's in-place editor: it edits with the column's own repository item, so that a press on one of
        // its buttons raises that item's events, as the grid's editors do.
        internal static BaseEdit CreateInplaceEditor(RepositoryItem item, object value)
        {
            var editor = item.CreateEditor();
            editor.properties = item;
            item.OwnerEdit = editor;
            editor.OnPropertiesChanged();
            editor.SetEditValueSilently(value);
            return editor;
        }
        internal static void ReleaseInplaceEditor(BaseEdit editor)
        {
            if (editor.properties.OwnerEdit == editor) editor.properties.OwnerEdit = null;
            editor.Dispose();
        }
        internal void SetEditValueSilently(object value) { updating = true; try { SetEditValue(value, true); } finally { updating = false; } }
        protected internal virtual void UpdateDisplay() { }
        protected internal virtual void OnPropertiesChanged() { UpdateDisplay(); }
        public virtual void BeginInit() { }
        public virtual void EndInit() { OnPropertiesChanged(); }
        public void SelectAll() { var t = InnerControl as TextBoxBase; if (t != null) t.SelectAll(); }
        public virtual void Reset() { EditValue = null; }
        internal virtual Control InnerControl { get { return null; } }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (InnerControl != null && InnerControl.CanFocus) InnerControl.Focus(); }
        public override string Text { get { return properties.GetDisplayText(editValue); } set { EditValue = value; } }
        public virtual void ShowPopup() { }
        public virtual void ClosePopup() { }
        protected void ForwardEvents(Control c)
        {
            c.KeyDown += (s, e) => OnKeyDown(e);
            c.KeyUp += (s, e) => OnKeyUp(e);
            c.KeyPress += (s, e) => OnKeyPress(e);
            c.Click += (s, e) => OnClick(e);
            c.DoubleClick += (s, e) => OnDoubleClick(e);
            c.MouseDown += (s, e) => OnMouseDown(e);
            c.Enter += (s, e) => OnEnter(e);
            c.Leave += (s, e) => OnLeave(e);
        }
    }

    public class TextEdit : BaseEdit
    {
        protected readonly TextBox box = new TextBox();
        bool fromBox;
        public TextEdit()
        {
            box.Dock = DockStyle.Fill;
            box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            Controls.Add(box);
            box.TextChanged += (s, e) =>
            {
                if (fromBox) return;
                fromBox = true;
                try { SetEditValue(properties.ParseText(box.Text, EditValue), false); } finally { fromBox = false; }
            };
            box.Leave += (s, e) => UpdateDisplay();
            ForwardEvents(box);
            Height = box.PreferredHeight;
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTextEdit(); }
        public new RepositoryItemTextEdit Properties { get { return (RepositoryItemTextEdit)properties; } }
        internal override Control InnerControl { get { return box; } }
        protected internal override void UpdateDisplay()
        {
            if (fromBox) return;
            fromBox = true;
            try { box.Text = box.Focused && !(EditValue is decimal) ? Convert.ToString(EditValue) : properties.GetDisplayText(EditValue); }
            finally { fromBox = false; }
        }
        protected internal override void OnPropertiesChanged()
        {
            var p = (RepositoryItemTextEdit)properties;
            box.ReadOnly = p.ReadOnly;
            if (p.MaxLength > 0) box.MaxLength = p.MaxLength;
            box.CharacterCasing = p.CharacterCasing;
            if (p.PasswordChar != '\0') box.PasswordChar = p.PasswordChar;
            box.UseSystemPasswordChar = p.UseSystemPasswordChar;
            box.BorderStyle = p.BorderStyle == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle;
            (p.ReadOnly && p.AppearanceReadOnly.Options.UseBackColor ? p.AppearanceReadOnly : p.Appearance).ApplyTo(box);
            var a = p.ReadOnly ? p.AppearanceReadOnly : p.Appearance;
            if (a.Options.UseTextOptions)
                box.TextAlign = a.TextOptions.HAlignment == HorzAlignment.Far ? HorizontalAlignment.Right : a.TextOptions.HAlignment == HorzAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left;
            UpdateDisplay();
        }
        public override string Text { get { return box.Text; } set { EditValue = value; } }
        public int SelectionStart { get { return box.SelectionStart; } set { box.SelectionStart = value; } }
        public int SelectionLength { get { return box.SelectionLength; } set { box.SelectionLength = value; } }
        public string SelectedText { get { return box.SelectedText; } set { box.SelectedText = value; } }
        public void DeselectAll() { box.DeselectAll(); }
    }

    public class ButtonEdit : TextEdit
    {
        readonly FlowLayoutPanel buttonPanel = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false, Margin = Padding.Empty, Padding = Padding.Empty };
        public ButtonEdit()
        {
            Controls.Add(buttonPanel);
            buttonPanel.BringToFront();
            box.BringToFront();
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemButtonEdit(); }
        public new RepositoryItemButtonEdit Properties { get { return (RepositoryItemButtonEdit)properties; } }
        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;
        // Raises the events of a press on one of the editor's buttons (mouse click or its shortcut).
        public void PerformClick(EditorButton button)
        {
            var e = new ButtonPressedEventArgs(button);
            // In this stub ButtonPressed and then ButtonClick both fire once the click is done;
            // DevExpress raises ButtonPressed when the button is pushed down and ButtonClick when
            // it is released over it.
            if (ButtonPressed != null) ButtonPressed(this, e);
            Properties.RaiseButtonPressed(this, e);
            if (ButtonClick != null) ButtonClick(this, e);
            Properties.RaiseButtonClick(this, e);
            OnButtonPerformed(button);
        }
        protected virtual void OnButtonPerformed(EditorButton button) { }
        public void PerformClick() { OnClick(EventArgs.Empty); }
        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            buttonPanel.Controls.Clear();
            var p = Properties;
            foreach (var b in p.Buttons)
            {
                if (!b.Visible) continue;
                var btn = new Button { Text = b.Image == null ? b.Glyph : "", Image = b.Image, Enabled = b.Enabled, Margin = Padding.Empty, FlatStyle = FlatStyle.System, TabStop = false };
                btn.Width = b.Width > 0 ? b.Width : p.TextEditStyle == TextEditStyles.HideTextEditor && p.Buttons.Count(x => x.Visible) == 1 ? Math.Max(Width, 20) : Math.Max(20, TextRenderer.MeasureText(btn.Text, btn.Font).Width + 8);
                btn.Height = Math.Max(Height, 18);
                var captured = b;
                btn.Click += (s, e) => PerformClick(captured);
                buttonPanel.Controls.Add(btn);
            }
            box.Visible = p.TextEditStyle != TextEditStyles.HideTextEditor;
            if (!box.Visible) { buttonPanel.Dock = DockStyle.Fill; foreach (Control c in buttonPanel.Controls) { c.Width = Width; c.Text = string.IsNullOrEmpty(c.Text) || c.Text == "..." ? Text : c.Text; } }
            else buttonPanel.Dock = DockStyle.Right;
            if (p.TextEditStyle == TextEditStyles.DisableTextEditor) box.ReadOnly = true;
        }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled) return;
            foreach (var b in Properties.Buttons)
                if (b.Shortcut != null && b.Shortcut.Key != Keys.None && b.Shortcut.Key == e.KeyData) { PerformClick(b); e.Handled = true; return; }
        }
        protected internal override void UpdateDisplay()
        {
            base.UpdateDisplay();
            if (!box.Visible) foreach (Control c in buttonPanel.Controls) c.Text = Text;
        }
    }

    public class PopupBaseEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupBase(); }
        public new RepositoryItemPopupBase Properties { get { return (RepositoryItemPopupBase)properties; } }
        public event CancelEventHandler QueryPopUp { add { Properties.QueryPopUp += value; } remove { Properties.QueryPopUp -= value; } }
        public event EventHandler Popup { add { Properties.Popup += value; } remove { Properties.Popup -= value; } }
        public event EventHandler CloseUp;
        protected void RaiseCloseUp() { if (CloseUp != null) CloseUp(this, EventArgs.Empty); }
        public bool IsPopupOpen { get; protected set; }
    }

    public class LookUpEditBase : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEditBase(); }
        public new RepositoryItemLookUpEditBase Properties { get { return (RepositoryItemLookUpEditBase)properties; } }
    }

    // A drop-down list of the rows of Properties.DataSource; EditValue is the ValueMember of the chosen row.
    public class LookUpEdit : LookUpEditBase
    {
        readonly ComboBox combo = new ComboBox { Dock = DockStyle.Fill, DropDownStyle = ComboBoxStyle.DropDownList };
        bool filling;
        IList rows = new object[0];
        public LookUpEdit()
        {
            box.Visible = false;
            Controls.Add(combo);
            combo.BringToFront();
            combo.SelectedIndexChanged += (s, e) =>
            {
                if (filling) return;
                int i = combo.SelectedIndex - 1;
                if (!SetEditValue(i >= 0 && i < rows.Count ? Properties.KeyOf(rows[i]) : null, false)) UpdateDisplay();
            };
            combo.DropDown += (s, e) => { IsPopupOpen = true; if (!Properties.RaiseQueryPopUp(this)) combo.DroppedDown = false; else Refill(); };
            combo.DropDownClosed += (s, e) => { IsPopupOpen = false; RaiseCloseUp(); };
            ForwardEvents(combo);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEdit(); }
        public new RepositoryItemLookUpEdit Properties { get { return (RepositoryItemLookUpEdit)properties; } }
        internal override Control InnerControl { get { return combo; } }
        public int ItemIndex
        {
            get { return combo.SelectedIndex - 1; }
            set { if (value >= 0 && value < rows.Count) EditValue = Properties.KeyOf(rows[value]); else EditValue = null; }
        }
        void Refill()
        {
            filling = true;
            try
            {
                rows = Properties.GetRows();
                combo.BeginUpdate();
                combo.Items.Clear();
                // Item 0 stands for no value and shows NullText, so combo item i+1 holds row i and
                // ItemIndex is SelectedIndex minus one; DevExpress's popup lists only the data
                // rows.
                combo.Items.Add(Properties.NullText ?? "");
                foreach (var r in rows) combo.Items.Add(ItemText(r));
                combo.EndUpdate();
                if (Properties.DropDownRows > 0) combo.MaxDropDownItems = Math.Max(1, Properties.DropDownRows);
                if (Properties.PopupWidth > 0) combo.DropDownWidth = Math.Max(Properties.PopupWidth, Math.Max(1, Width));
                SelectCurrent();
            }
            finally { filling = false; }
        }
        /// <summary>
        /// This stub joins several visible columns into one line of text, whereas DevExpress's
        /// LookUpEdit shows them as separate grid columns, with a header row when ShowHeader is
        /// set.
        /// </summary>
        string ItemText(object r)
        {
            var p = Properties;
            var shown = p.Columns.Where(c => c.Visible && !string.IsNullOrEmpty(c.FieldName)).ToList();
            if (shown.Count <= 1) return p.DisplayOf(r);
            return string.Join("  |  ", shown.Select(c => Convert.ToString(RepositoryItemLookUpEditBase.GetField(r, c.FieldName))));
        }
        void SelectCurrent()
        {
            int index = 0;
            for (int i = 0; i < rows.Count; i++)
                if (EditValue != null && RepositoryItemLookUpEditBase.SameValue(Properties.KeyOf(rows[i]), EditValue)) { index = i + 1; break; }
            if (index < combo.Items.Count) combo.SelectedIndex = index;
        }
        protected internal override void UpdateDisplay()
        {
            if (filling) return;
            filling = true;
            try { SelectCurrent(); } finally { filling = false; }
        }
        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            box.Visible = false;
            combo.Enabled = !Properties.ReadOnly;
            Refill();
        }
        public override string Text { get { return Properties.GetDisplayText(EditValue); } set { } }
        public override void ShowPopup() { combo.DroppedDown = true; }
        public override void ClosePopup() { combo.DroppedDown = false; }
    }

    public class ComboBoxEdit : PopupBaseEdit
    {
        readonly ComboBox combo = new ComboBox { Dock = DockStyle.Fill, DropDownStyle = ComboBoxStyle.DropDown };
        bool filling;
        public ComboBoxEdit()
        {
            box.Visible = false;
            Controls.Add(combo);
            combo.BringToFront();
            combo.TextChanged += (s, e) =>
            {
                if (filling) return;
                object v = combo.SelectedIndex >= 0 && combo.SelectedIndex < Properties.Items.Count && Convert.ToString(Properties.Items[combo.SelectedIndex]) == combo.Text ? Properties.Items[combo.SelectedIndex] : combo.Text;
                SetEditValue(v, false);
            };
            // This stub does not set IsPopupOpen or raise CloseUp for this drop-down, whereas
            // DevExpress's ComboBoxEdit raises CloseUp whenever its popup closes.
            combo.DropDown += (s, e) => { if (!Properties.RaiseQueryPopUp(this)) combo.DroppedDown = false; };
            ForwardEvents(combo);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemComboBox(); }
        public new RepositoryItemComboBox Properties { get { return (RepositoryItemComboBox)properties; } }
        internal override Control InnerControl { get { return combo; } }
        public int SelectedIndex
        {
            get { return Properties.Items.IndexOf(EditValue); }
            set { EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value] : null; }
        }
        public object SelectedItem { get { return EditValue; } set { EditValue = value; } }
        protected internal override void UpdateDisplay()
        {
            if (filling) return;
            filling = true;
            try { combo.Text = Convert.ToString(EditValue); } finally { filling = false; }
        }
        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            box.Visible = false;
            filling = true;
            try
            {
                combo.Items.Clear();
                foreach (var i in Properties.Items) combo.Items.Add(i ?? "");
                combo.DropDownStyle = Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
                combo.Enabled = !Properties.ReadOnly;
            }
            finally { filling = false; }
            UpdateDisplay();
        }
        public override string Text { get { return combo.Text; } set { EditValue = value; } }
    }

    public class DateEdit : PopupBaseEdit
    {
        public DateEdit() { Properties.Buttons.Add(new EditorButton(ButtonPredefines.Combo)); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemDateEdit(); }
        public new RepositoryItemDateEdit Properties { get { return (RepositoryItemDateEdit)properties; } }
        public DateTime DateTime
        {
            get { return EditValue is DateTime ? (DateTime)EditValue : DateTime.MinValue; }
            set { EditValue = value; }
        }
        // The drop-down button opens a calendar; the picked day becomes the value.
        protected override void OnButtonPerformed(EditorButton button)
        {
            if (button.Kind != ButtonPredefines.Combo || Properties.ReadOnly) return;
            if (!Properties.RaiseQueryPopUp(this)) return;
            var cal = new MonthCalendar { MaxSelectionCount = 1 };
            if (EditValue is DateTime) cal.SetDate((DateTime)EditValue);
            var host = new ToolStripControlHost(cal) { Margin = Padding.Empty, Padding = Padding.Empty };
            var drop = new ToolStripDropDown { Padding = Padding.Empty };
            drop.Items.Add(host);
            cal.DateSelected += (s, e) => { drop.Close(); var t = EditValue is DateTime ? ((DateTime)EditValue).TimeOfDay : TimeSpan.Zero; EditValue = e.Start.Date + t; RaiseCloseUp(); };
            IsPopupOpen = true;
            drop.Closed += (s, e) => IsPopupOpen = false;
            drop.Show(this, new Point(0, Height));
        }
    }

    public class MemoEdit : TextEdit
    {
        public MemoEdit() { box.Multiline = true; box.ScrollBars = ScrollBars.Vertical; box.AcceptsReturn = true; Height = 60; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoEdit(); }
        public new RepositoryItemMemoEdit Properties { get { return (RepositoryItemMemoEdit)properties; } }
        /// <summary>
        /// WordWrap is not applied in this stub, so the box keeps the TextBox default of wrapping;
        /// DevExpress's MemoEdit turns wrapping on or off by it.
        /// </summary>
        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            if (Properties.ScrollBars != ScrollBars.None) box.ScrollBars = Properties.ScrollBars;
        }
        public string[] Lines { get { return box.Lines; } set { box.Lines = value; } }
    }

    public class SpinEdit : ButtonEdit
    {
        public SpinEdit()
        {
            Properties.Buttons.Add(new EditorButton(ButtonPredefines.Up));
            Properties.Buttons.Add(new EditorButton(ButtonPredefines.Down));
            SetEditValueSilently(0m);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemSpinEdit(); }
        public new RepositoryItemSpinEdit Properties { get { return (RepositoryItemSpinEdit)properties; } }
        public decimal Value
        {
            get { decimal d; return EditValue != null && decimal.TryParse(Convert.ToString(EditValue), out d) ? d : 0m; }
            set { EditValue = value; }
        }
        /// <summary>
        /// In this stub the spin buttons add or subtract Increment without bounds, and neither they
        /// nor typing check MinValue or MaxValue; DevExpress keeps the value between them unless
        /// both are zero.
        /// </summary>
        protected override void OnButtonPerformed(EditorButton button)
        {
            if (Properties.ReadOnly) return;
            if (button.Kind == ButtonPredefines.Up) Value += Properties.Increment;
            else if (button.Kind == ButtonPredefines.Down) Value -= Properties.Increment;
        }
    }

    /// <summary>
    /// This stub creates no button and no calculator, so the value can only be typed or set in
    /// code; DevExpress's CalcEdit opens a calculator from its drop-down button.
    /// </summary>
    public class CalcEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCalcEdit(); }
        public new RepositoryItemCalcEdit Properties { get { return (RepositoryItemCalcEdit)properties; } }
        public decimal Value { get { decimal d; return EditValue != null && decimal.TryParse(Convert.ToString(EditValue), out d) ? d : 0m; } set { EditValue = value; } }
    }

    public class CheckEdit : BaseEdit
    {
        readonly CheckBox check = new CheckBox { Dock = DockStyle.Fill };
        bool syncing;
        public CheckEdit()
        {
            Controls.Add(check);
            check.CheckedChanged += (s, e) =>
            {
                if (syncing) return;
                var p = Properties;
                if (!SetEditValue(check.Checked ? p.ValueChecked : p.ValueUnchecked, false)) { UpdateDisplay(); return; }
                if (CheckedChanged != null) CheckedChanged(this, EventArgs.Empty);
            };
            ForwardEvents(check);
            SetEditValueSilently(false);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckEdit(); }
        public new RepositoryItemCheckEdit Properties { get { return (RepositoryItemCheckEdit)properties; } }
        internal override Control InnerControl { get { return check; } }
        public event EventHandler CheckedChanged;
        public bool Checked
        {
            get { return RepositoryItemLookUpEditBase.SameValue(EditValue, Properties.ValueChecked) || (EditValue is bool && (bool)EditValue); }
            set { EditValue = value ? Properties.ValueChecked : Properties.ValueUnchecked; }
        }
        /// <summary>
        /// In this stub only two states exist: setting Indeterminate gives Unchecked and it is
        /// never returned, whereas DevExpress's CheckEdit can show and return Indeterminate when
        /// grayed values are allowed.
        /// </summary>
        public CheckState CheckState { get { return Checked ? CheckState.Checked : CheckState.Unchecked; } set { Checked = value == CheckState.Checked; } }
        protected internal override void UpdateDisplay()
        {
            syncing = true;
            try { check.Checked = Checked; } finally { syncing = false; }
        }
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            if (syncing) return;
        }
        protected internal override void OnPropertiesChanged()
        {
            check.Text = Properties.Caption ?? "";
            check.AutoCheck = !Properties.ReadOnly;
            Properties.Appearance.ApplyTo(check);
            UpdateDisplay();
        }
        public override string Text { get { return Properties.Caption; } set { Properties.Caption = value; OnPropertiesChanged(); } }
    }

    public class PictureEdit : BaseEdit
    {
        readonly PictureBox picture = new PictureBox { Dock = DockStyle.Fill, SizeMode = PictureBoxSizeMode.Zoom };
        public PictureEdit()
        {
            Controls.Add(picture);
            ForwardEvents(picture);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPictureEdit(); }
        public new RepositoryItemPictureEdit Properties { get { return (RepositoryItemPictureEdit)properties; } }
        public Image Image { get { return picture.Image; } set { EditValue = value; } }
        protected internal override void UpdateDisplay()
        {
            var v = EditValue;
            if (v is Image) picture.Image = (Image)v;
            else if (v is byte[] && ((byte[])v).Length > 0)
            {
                try { picture.Image = Image.FromStream(new System.IO.MemoryStream((byte[])v)); } catch (ArgumentException) { picture.Image = null; }
            }
            else picture.Image = null;
        }
        protected internal override void OnPropertiesChanged()
        {
            switch (Properties.SizeMode)
            {
                // In this stub Clip, StretchHorizontal and StretchVertical all fall to the default
                // case and show the image unscaled, whereas DevExpress stretches the image along
                // one axis for the last two.
                case PictureSizeMode.Zoom: case PictureSizeMode.Squeeze: picture.SizeMode = PictureBoxSizeMode.Zoom; break;
                case PictureSizeMode.Stretch: picture.SizeMode = PictureBoxSizeMode.StretchImage; break;
                default: picture.SizeMode = PictureBoxSizeMode.Normal; break;
            }
            UpdateDisplay();
        }
    }
}
