// Stand-in for DevExpress.Utils and DevExpress.Data (appearances, tooltips, format info, shared enums) over System.Windows.Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
}

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum Locations { Default, Left, Top, Right, Bottom }

    public class KeyShortcut
    {
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; private set; }
    }

    public class TextOptions
    {
        public HorzAlignment HAlignment { get; set; }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
        public Trimming Trimming { get; set; }
    }

    public class AppearanceOptions
    {
        public bool UseFont { get; set; }
        public bool UseBackColor { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseTextOptions { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseImage { get; set; }
    }

    public class AppearanceObject
    {
        public string Name { get; set; }
        readonly AppearanceOptions options = new AppearanceOptions();
        readonly TextOptions textOptions = new TextOptions();
        Color backColor = Color.Empty, foreColor = Color.Empty;
        Font font;
        public event EventHandler Changed;
        public Color BackColor { get { return backColor; } set { backColor = value; options.UseBackColor = true; OnChanged(); } }
        public Color BackColor2 { get; set; }
        public Color ForeColor { get { return foreColor; } set { foreColor = value; options.UseForeColor = true; OnChanged(); } }
        /// <summary>
        /// Unlike BackColor, setting this sets no UseBorderColor flag and raises no Changed event,
        /// whereas DevExpress appearances mark the matching option as used when a value is set.
        /// </summary>
        public Color BorderColor { get; set; }
        public Font Font { get { return font ?? Control.DefaultFont; } set { font = value; options.UseFont = true; OnChanged(); } }
        public AppearanceOptions Options { get { return options; } }
        public TextOptions TextOptions { get { return textOptions; } }
        void OnChanged() { if (Changed != null) Changed(this, EventArgs.Empty); }
        // Copies the set colours and font onto a WinForms control or cell style.
        public void ApplyTo(Control c)
        {
            if (options.UseBackColor && !backColor.IsEmpty && backColor != Color.Transparent) c.BackColor = backColor;
            if (options.UseForeColor && !foreColor.IsEmpty) c.ForeColor = foreColor;
            if (options.UseFont && font != null) c.Font = font;
        }
        public void ApplyTo(DataGridViewCellStyle s)
        {
            if (options.UseBackColor && !backColor.IsEmpty && backColor != Color.Transparent) s.BackColor = backColor;
            if (options.UseForeColor && !foreColor.IsEmpty) s.ForeColor = foreColor;
            if (options.UseFont && font != null) s.Font = font;
            if (options.UseTextOptions)
            {
                if (textOptions.HAlignment == HorzAlignment.Far) s.Alignment = DataGridViewContentAlignment.MiddleRight;
                else if (textOptions.HAlignment == HorzAlignment.Center) s.Alignment = DataGridViewContentAlignment.MiddleCenter;
                else if (textOptions.HAlignment == HorzAlignment.Near) s.Alignment = DataGridViewContentAlignment.MiddleLeft;
            }
        }
    }

    public class SerializableAppearanceObject : AppearanceObject { }

    public class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; }
        public string GetDisplayText(object value)
        {
            if (value == null || value == DBNull.Value) return "";
            if (FormatType == FormatType.None || string.IsNullOrEmpty(FormatString)) return Convert.ToString(value);
            try
            {
                var f = FormatString.Contains("{") ? FormatString : "{0:" + FormatString + "}";
                return string.Format(CultureInfo.CurrentCulture, f, value);
            }
            catch (FormatException) { return Convert.ToString(value); }
        }
    }

    public class BaseToolTipItem { public string Text { get; set; } }
    public class ToolTipItem : BaseToolTipItem { public int LeftIndent { get; set; } }
    public class ToolTipTitleItem : BaseToolTipItem { }

    public class ToolTipItemCollection : List<BaseToolTipItem>
    {
        public new BaseToolTipItem Add(BaseToolTipItem item) { base.Add(item); return item; }
        public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; base.Add(i); return i; }
    }

    public class SuperToolTip
    {
        readonly ToolTipItemCollection items = new ToolTipItemCollection();
        public ToolTipItemCollection Items { get { return items; } }
        public override string ToString() { return string.Join(Environment.NewLine, items.ConvertAll(i => i.Text)); }
    }

    public class ToolTipController : Component
    {
        /// <summary>
        /// Only stored, like AutoPopDelay: this stub never shows a tooltip, unlike DevExpress,
        /// whose controller displays tooltips for the controls it is assigned to.
        /// </summary>
        public bool CloseOnClick { get; set; }
        public int AutoPopDelay { get; set; }
        public ToolTipController() { }
        public ToolTipController(IContainer container) { container.Add(this); }
    }
}
