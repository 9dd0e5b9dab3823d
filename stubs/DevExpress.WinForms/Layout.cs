// Stand-in for DevExpress.XtraLayout and XtraDataLayout (layout control, groups, items, tabbed groups) over System.Windows.Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;
using DevExpress.XtraLayout.Utils;

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }
}

namespace DevExpress.XtraLayout
{
    public enum SizeConstraintsType { Default, SupportHorzAlignment, Custom }
    public enum TextLocation { Default, Left, Top, Right, Bottom }

    public class OptionsCustomizationForm
    {
        public Rectangle DesignTimeCustomizationFormPositionAndSize { get; set; }
    }

    public abstract class BaseLayoutItem : Component, ISupportInitialize
    {
        string text = "";
        LayoutVisibility visibility;
        internal LayoutControlGroup Parent;
        public string Name { get; set; }
        public string Text { get { return text; } set { text = value ?? ""; Changed(); } }
        public string CustomizationFormText { get; set; }
        public Point Location { get; set; }
        public Size Size { get; set; }
        public int Width { get { return Size.Width; } set { Size = new Size(value, Size.Height); } }
        public int Height { get { return Size.Height; } set { Size = new Size(Size.Width, value); } }
        /// <summary>
        /// MinSize, MaxSize and SizeConstraintsType are only stored in this stub and never limit
        /// the arranged bounds, while DevExpress applies size constraints when it lays items out.
        /// </summary>
        public Size MinSize { get; set; }
        public Size MaxSize { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        public bool TextVisible { get; set; } = true;
        public Size TextSize { get; set; }
        public int TextToControlDistance { get; set; } = 5;
        public TextLocation TextLocation { get; set; }
        public bool AllowHotTrack { get; set; }
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
        public LayoutVisibility Visibility { get { return visibility; } set { visibility = value; Changed(); } }
        public bool Visible { get { return visibility != LayoutVisibility.Never && visibility != LayoutVisibility.OnlyInCustomization; } }
        public void BeginInit() { }
        public void EndInit() { }
        /// <summary>
        /// This stub only sets Visibility to Never and leaves the item in its group, while
        /// DevExpress moves an item hidden this way into the control's hidden items, where the
        /// customization form lists it.
        /// </summary>
        public void HideToCustomization() { Visibility = LayoutVisibility.Never; }
        internal LayoutControl Owner { get { var p = Parent; while (p != null && p.Parent != null) p = p.Parent; return p == null ? null : p.LayoutControl; } }
        protected void Changed() { var o = Owner; if (o != null) o.Relayout(); }
        internal abstract IEnumerable<Control> AllControls();
        internal abstract void Arrange(LayoutControl host, Point origin, bool shown);
    }

    public class LayoutControlItem : BaseLayoutItem
    {
        Control control;
        internal Label Caption;
        public LayoutControlItem() { }
        public LayoutControlItem(LayoutControl layout, Control control) { Control = control; if (layout != null && layout.Root != null) layout.Root.Items.Add(this); }
        public Control Control { get { return control; } set { control = value; Changed(); } }
        internal override IEnumerable<Control> AllControls() { if (control != null) yield return control; }
        // Caption to the left (or on top), the control in the rest of the item's box.
        internal override void Arrange(LayoutControl host, Point origin, bool shown)
        {
            var box = new Rectangle(origin.X + Location.X, origin.Y + Location.Y, Size.Width, Size.Height);
            shown = shown && Visible;
            bool withText = TextVisible && !string.IsNullOrEmpty(Text);
            if (withText && Caption == null) { Caption = new Label { AutoSize = false, TextAlign = ContentAlignment.MiddleLeft }; host.Controls.Add(Caption); }
            if (Caption != null)
            {
                Caption.Visible = shown && withText;
                Caption.Text = Text;
                AppearanceItemCaption.ApplyTo(Caption);
            }
            var inner = Rectangle.Inflate(box, -2, -2);
            if (withText)
            {
                int tw = TextSize.Width > 0 ? TextSize.Width : TextRenderer.MeasureText(Text, host.Font).Width;
                if (TextLocation == TextLocation.Top)
                {
                    int th = TextSize.Height > 0 ? TextSize.Height : 14;
                    Caption.Bounds = new Rectangle(inner.X, inner.Y, inner.Width, th);
                    inner = new Rectangle(inner.X, inner.Y + th + 2, inner.Width, Math.Max(1, inner.Height - th - 2));
                }
                else
                {
                    Caption.Bounds = new Rectangle(inner.X, inner.Y, tw, Math.Min(inner.Height, 20));
                    int dx = tw + TextToControlDistance;
                    inner = new Rectangle(inner.X + dx, inner.Y, Math.Max(1, inner.Width - dx), inner.Height);
                }
            }
            if (control != null)
            {
                if (control.Parent != host && !(control.Parent is LayoutControl)) host.Controls.Add(control);
                control.Bounds = inner;
                control.Visible = shown;
            }
        }
    }

    public class EmptySpaceItem : BaseLayoutItem
    {
        internal override IEnumerable<Control> AllControls() { yield break; }
        internal override void Arrange(LayoutControl host, Point origin, bool shown) { }
    }


    public class LayoutItemCollection : System.Collections.ObjectModel.Collection<BaseLayoutItem>
    {
        readonly LayoutControlGroup owner;
        internal LayoutItemCollection(LayoutControlGroup owner) { this.owner = owner; }
        protected override void InsertItem(int index, BaseLayoutItem item) { if (owner != null) item.Parent = owner; base.InsertItem(index, item); }
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add(i); }
    }

    public class LayoutControlGroup : BaseLayoutItem
    {
        readonly LayoutItemCollection items;
        internal LayoutControl LayoutControl;
        public LayoutControlGroup() { items = new LayoutItemCollection(this); GroupBordersVisible = true; }
        public LayoutItemCollection Items { get { return items; } }
        public bool GroupBordersVisible { get; set; }
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public bool AllowDrawBackground { get; set; } = true;
        /// <summary>
        /// Expanded is only stored here, so a collapsed group still shows its items, unlike
        /// DevExpress, which collapses the group's content.
        /// </summary>
        public bool Expanded { get; set; } = true;
        public LayoutControlItem AddItem(string text, Control control) { var i = new LayoutControlItem { Text = text, Control = control, Name = control == null ? text : control.Name }; items.Add(i); Changed(); return i; }
        internal override IEnumerable<Control> AllControls() { return items.SelectMany(i => i.AllControls()); }
        // Offset of the items' area inside the group: what the group's size leaves around its items.
        internal Point ContentOffset()
        {
            if (items.Count == 0) return Point.Empty;
            int w = items.Max(i => i.Location.X + i.Size.Width), h = items.Max(i => i.Location.Y + i.Size.Height);
            int dx = Math.Max(0, (Size.Width - w) / 2), dy = Math.Max(0, Size.Height - h - dx);
            return new Point(dx, dy);
        }
        internal Rectangle Bounds;
        internal override void Arrange(LayoutControl host, Point origin, bool shown)
        {
            shown = shown && Visible;
            Bounds = new Rectangle(origin.X + Location.X, origin.Y + Location.Y, Size.Width, Size.Height);
            if (shown && GroupBordersVisible && Parent != null && !(Parent is TabbedGroup)) host.Frames.Add(this);
            var off = ContentOffset();
            var o = new Point(Bounds.X + off.X, Bounds.Y + off.Y);
            foreach (var i in items) i.Arrange(host, o, shown);
        }
    }

    public class TabbedGroup : LayoutControlGroup
    {
        readonly LayoutItemCollection tabPages;
        int selectedIndex;
        internal TabControl Tabs;
        public TabbedGroup() { tabPages = new LayoutItemCollection(this); }
        public LayoutItemCollection TabPages { get { return tabPages; } }
        public int SelectedTabPageIndex { get { return selectedIndex; } set { selectedIndex = value; Changed(); if (SelectedPageChanged != null) SelectedPageChanged(this, EventArgs.Empty); } }
        public LayoutControlGroup SelectedTabPage
        {
            get { return selectedIndex >= 0 && selectedIndex < tabPages.Count ? tabPages[selectedIndex] as LayoutControlGroup : null; }
            set { int i = tabPages.IndexOf(value); if (i >= 0) SelectedTabPageIndex = i; }
        }
        public event EventHandler SelectedPageChanged;
        // Without headers the pages switch only from code.
        public DefaultBoolean ShowTabHeader { get { return showTabHeader; } set { showTabHeader = value; Changed(); } }
        DefaultBoolean showTabHeader = DefaultBoolean.Default;
        internal override IEnumerable<Control> AllControls() { return tabPages.SelectMany(i => i.AllControls()); }
        // A tab header strip over the group; only the selected page's items are shown.
        internal override void Arrange(LayoutControl host, Point origin, bool shown)
        {
            shown = shown && Visible;
            var bounds = new Rectangle(origin.X + Location.X, origin.Y + Location.Y, Size.Width, Size.Height);
            if (Tabs == null)
            {
                Tabs = new TabControl();
                Tabs.SelectedIndexChanged += (s, e) => { if (!host.Arranging && Tabs.SelectedIndex >= 0) SelectedTabPageIndex = VisiblePages()[Tabs.SelectedIndex]; };
                host.Controls.Add(Tabs);
            }
            var visible = VisiblePages();
            Tabs.TabPages.Clear();
            foreach (var i in visible) Tabs.TabPages.Add(new TabPage(tabPages[i].Text));
            int sel = visible.IndexOf(selectedIndex);
            if (sel >= 0) Tabs.SelectedIndex = sel;
            Tabs.Bounds = bounds;
            Tabs.Visible = shown && showTabHeader != DefaultBoolean.False;
            Tabs.SendToBack();
            int w = tabPages.Count == 0 ? 0 : tabPages.Max(p => p.Size.Width), h = tabPages.Count == 0 ? 0 : tabPages.Max(p => p.Size.Height);
            int dx = Math.Max(0, (Size.Width - w) / 2), dy = Math.Max(0, Size.Height - h - dx);
            var o = new Point(bounds.X + dx, bounds.Y + dy);
            for (int i = 0; i < tabPages.Count; i++) tabPages[i].Arrange(host, o, shown && i == selectedIndex);
        }
        List<int> VisiblePages() { return Enumerable.Range(0, tabPages.Count).Where(i => tabPages[i].Visible).ToList(); }
    }

    public class TabbedControlGroup : TabbedGroup { }

    public class HiddenItemsCollection : System.Collections.ObjectModel.Collection<BaseLayoutItem>
    {
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add(i); }
    }

    // Places every item of Root at its designed location; hidden items' controls stay hidden.
    public class LayoutControl : Panel, ISupportInitialize
    {
        LayoutControlGroup root;
        readonly HiddenItemsCollection hiddenItems = new HiddenItemsCollection();
        int initCount;
        internal bool Arranging;
        internal readonly List<LayoutControlGroup> Frames = new List<LayoutControlGroup>();
        string defaultLayout;
        public LayoutControl() { AutoScroll = true; }
        public LayoutControlGroup Root
        {
            get { return root; }
            set { root = value; if (value != null) value.LayoutControl = this; Relayout(); }
        }
        public HiddenItemsCollection HiddenItems { get { return hiddenItems; } }
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        public object StyleController { get; set; }
        public void BeginInit() { initCount++; }
        public void EndInit() { if (--initCount <= 0) { initCount = 0; Relayout(); } }
        public void BeginUpdate() { initCount++; }
        public void EndUpdate() { EndInit(); }
        protected override void OnLayout(LayoutEventArgs levent) { base.OnLayout(levent); }
        internal void Relayout()
        {
            if (initCount > 0 || root == null || Arranging) return;
            Arranging = true;
            SuspendLayout();
            try
            {
                Frames.Clear();
                root.Arrange(this, Point.Empty, true);
                foreach (var h in hiddenItems) h.Arrange(this, Point.Empty, false);
            }
            finally { ResumeLayout(false); Arranging = false; }
            Invalidate();
        }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var g in Frames)
            {
                var r = g.Bounds;
                r.Offset(AutoScrollPosition);
                using (var pen = new Pen(SystemColors.ControlDark)) e.Graphics.DrawRectangle(pen, r.X, r.Y + 7, r.Width - 1, r.Height - 8);
                var size = TextRenderer.MeasureText(g.Text, Font);
                using (var b = new SolidBrush(BackColor)) e.Graphics.FillRectangle(b, r.X + 8, r.Y, size.Width, size.Height);
                TextRenderer.DrawText(e.Graphics, g.Text, Font, new Point(r.X + 8, r.Y), ForeColor);
            }
        }
        public void HideItem(BaseLayoutItem item) { item.Visibility = LayoutVisibility.Never; }
        public void HideToCustomization(BaseLayoutItem item) { HideItem(item); }
        // Layout files keep each item's group (Parent; empty: the hidden items), location, size and visibility by name.
        public void SaveLayoutToXml(string path) { Save().Save(path); }
        public void RestoreLayoutFromXml(string path) { if (File.Exists(path)) Restore(XElement.Load(path)); }
        public void SetDefaultLayout() { defaultLayout = Save().ToString(); }
        public void RestoreDefaultLayout() { if (defaultLayout != null) Restore(XElement.Parse(defaultLayout)); }
        IEnumerable<BaseLayoutItem> AllItems()
        {
            var stack = new Stack<BaseLayoutItem>();
            if (root != null) stack.Push(root);
            foreach (var h in hiddenItems) stack.Push(h);
            while (stack.Count > 0)
            {
                var i = stack.Pop();
                yield return i;
                var g = i as LayoutControlGroup;
                if (g != null) foreach (var c in g.Items) stack.Push(c);
                var t = i as TabbedGroup;
                if (t != null) foreach (var c in t.TabPages) stack.Push(c);
            }
        }
        XElement Save()
        {
            return new XElement("Layout", AllItems().Where(i => !string.IsNullOrEmpty(i.Name)).Select(i => new XElement("Item",
                new XAttribute("Name", i.Name), new XAttribute("X", i.Location.X), new XAttribute("Y", i.Location.Y),
                new XAttribute("Width", i.Size.Width), new XAttribute("Height", i.Size.Height), new XAttribute("Visibility", i.Visibility),
                new XAttribute("Text", i.Text), new XAttribute("Parent", ParentName(i)))));
        }
        string ParentName(BaseLayoutItem i)
        {
            return hiddenItems.Contains(i) || i.Parent == null ? "" : i.Parent.Name ?? "";
        }
        void Restore(XElement layout)
        {
            var byName = AllItems().Where(i => !string.IsNullOrEmpty(i.Name)).GroupBy(i => i.Name).ToDictionary(g => g.Key, g => g.First());
            BeginUpdate();
            try
            {
                foreach (var e in layout.Elements("Item"))
                {
                    BaseLayoutItem i;
                    if (!byName.TryGetValue((string)e.Attribute("Name") ?? "", out i)) continue;
                    var parent = (string)e.Attribute("Parent");
                    BaseLayoutItem group;
                    if (parent != null && i != root && parent != ParentName(i))
                    {
                        if (i.Parent != null) i.Parent.Items.Remove(i);
                        hiddenItems.Remove(i);
                        if (parent.Length > 0 && byName.TryGetValue(parent, out group) && group is LayoutControlGroup) ((LayoutControlGroup)group).Items.Add(i);
                        else { i.Parent = null; hiddenItems.Add(i); }
                    }
                    i.Location = new Point((int)e.Attribute("X"), (int)e.Attribute("Y"));
                    i.Size = new Size((int)e.Attribute("Width"), (int)e.Attribute("Height"));
                    LayoutVisibility v;
                    if (Enum.TryParse((string)e.Attribute("Visibility"), out v)) i.Visibility = v;
                    if (e.Attribute("Text") != null) i.Text = (string)e.Attribute("Text");
                }
            }
            finally { EndUpdate(); }
        }
    }
}

namespace DevExpress.XtraDataLayout
{
    public class DataLayoutControl : DevExpress.XtraLayout.LayoutControl
    {
        /// <summary>
        /// DataSource and DataMember are only stored in this stub: no editors are bound or
        /// generated from them, while DevExpress binds the layout's editors to the data source.
        /// </summary>
        public object DataSource { get; set; }
        public string DataMember { get; set; }
    }
}
