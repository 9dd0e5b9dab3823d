// Stand-in for DevExpress.XtraNavBar (navigation bar with groups and item links) over System.Windows.Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraNavBar.ViewInfo
{
    public class BaseViewInfoRegistrator { }
    public class StandardSkinExplorerBarViewInfoRegistrator : BaseViewInfoRegistrator
    {
        public StandardSkinExplorerBarViewInfoRegistrator() { }
        public StandardSkinExplorerBarViewInfoRegistrator(string skinName) { SkinName = skinName; }
        public string SkinName { get; private set; }
    }
}

namespace DevExpress.XtraNavBar
{
    public class NavBarLinkEventArgs : EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; }
        public NavBarItemLink Link { get; private set; }
    }
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);

    public class NavElement : Component
    {
        string caption = "";
        bool visible = true;
        internal NavBarControl NavBar;
        public string Name { get; set; }
        public string Caption { get { return caption; } set { caption = value ?? ""; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public string Hint { get; set; }
        public SuperToolTip SuperTip { get; set; }
        readonly AppearanceObject appearance = new AppearanceObject();
        public NavElement() { appearance.Changed += (s, e) => Changed(); }
        public AppearanceObject Appearance { get { return appearance; } }
        public object Tag { get; set; }
        protected void Changed() { if (NavBar != null) NavBar.Rebuild(); }
    }

    public class NavBarItem : NavElement
    {
        bool enabled = true;
        public NavBarItem() { }
        public NavBarItem(string caption) { Caption = caption; }
        public bool Enabled { get { return enabled; } set { enabled = value; Changed(); } }
        public event NavBarLinkEventHandler LinkClicked;
        public event NavBarLinkEventHandler LinkPressed;
        internal void RaiseLinkClicked(NavBarItemLink link)
        {
            var e = new NavBarLinkEventArgs(link);
            if (LinkPressed != null) LinkPressed(this, e);
            if (LinkClicked != null) LinkClicked(this, e);
        }
    }

    public class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; private set; }
        public NavBarGroup Group { get; internal set; }
        public string Caption { get { return Item.Caption; } }
        public bool Visible { get { return Item.Visible; } }
        public bool Enabled { get { return Item.Enabled; } }
    }

    public class NavLinkCollection : System.Collections.ObjectModel.Collection<NavBarItemLink>
    {
        internal NavBarGroup Owner;
        protected override void InsertItem(int index, NavBarItemLink item) { item.Group = Owner; base.InsertItem(index, item); if (Owner != null) Owner.OnLinksChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); if (Owner != null) Owner.OnLinksChanged(); }
        public void AddRange(NavBarItemLink[] links) { foreach (var l in links) Add(l); }
        public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item); Add(l); return l; }
    }

    public class NavBarGroup : NavElement
    {
        readonly NavLinkCollection itemLinks = new NavLinkCollection();
        bool expanded;
        public NavBarGroup() { itemLinks.Owner = this; }
        public NavBarGroup(string caption) : this() { Caption = caption; }
        public NavLinkCollection ItemLinks { get { return itemLinks; } }
        public bool Expanded { get { return expanded; } set { expanded = value; Changed(); } }
        internal void OnLinksChanged() { Changed(); }
    }

    public class NavGroupCollection : System.Collections.ObjectModel.Collection<NavBarGroup>
    {
        internal NavBarControl Owner;
        protected override void InsertItem(int index, NavBarGroup item) { item.NavBar = Owner; base.InsertItem(index, item); Owner.Rebuild(); }
        public void AddRange(NavBarGroup[] groups) { foreach (var g in groups) Add(g); }
        public NavBarGroup Add(string caption) { var g = new NavBarGroup(caption); Add(g); return g; }
    }

    public class NavItemCollection : System.Collections.ObjectModel.Collection<NavBarItem>
    {
        internal NavBarControl Owner;
        protected override void InsertItem(int index, NavBarItem item) { item.NavBar = Owner; base.InsertItem(index, item); }
        public void AddRange(NavBarItem[] items) { foreach (var i in items) Add(i); }
        public NavBarItem Add(string caption) { var i = new NavBarItem(caption); Add(i); return i; }
    }

    public class OptionsNavPane
    {
        public int ExpandedWidth { get; set; }
        public bool ShowOverflowPanel { get; set; } = true;
    }

    // Groups as header buttons, each expanded group listing the links of its visible items.
    public class NavBarControl : Panel, ISupportInitialize
    {
        readonly NavGroupCollection groups = new NavGroupCollection();
        readonly NavItemCollection items = new NavItemCollection();
        readonly FlowLayoutPanel panel = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true };
        int initCount;
        public NavBarControl()
        {
            groups.Owner = this; items.Owner = this;
            Controls.Add(panel);
            panel.Resize += (s, e) => { foreach (Control c in panel.Controls) c.Width = Math.Max(20, panel.ClientSize.Width - 6); };
        }
        public NavGroupCollection Groups { get { return groups; } }
        public NavItemCollection Items { get { return items; } }
        public NavBarGroup ActiveGroup { get; set; }
        public OptionsNavPane OptionsNavPane { get; } = new OptionsNavPane();
        public ViewInfo.BaseViewInfoRegistrator View { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public event NavBarLinkEventHandler LinkClicked;
        public void BeginInit() { initCount++; }
        public void EndInit() { if (--initCount <= 0) { initCount = 0; Rebuild(); } }
        public void BeginUpdate() { initCount++; }
        public void EndUpdate() { EndInit(); }
        // The controls that show the groups and links now.
        public IEnumerable<Control> ShownControls { get { return panel.Controls.Cast<Control>(); } }
        internal void Rebuild()
        {
            if (initCount > 0) return;
            panel.SuspendLayout();
            foreach (Control c in panel.Controls.Cast<Control>().ToList()) c.Dispose();
            panel.Controls.Clear();
            int w = Math.Max(20, panel.ClientSize.Width - 6);
            foreach (var g in groups)
            {
                g.NavBar = this;
                if (!g.Visible) continue;
                var header = new Button { Text = g.Caption, Width = w, Height = 26, TextAlign = ContentAlignment.MiddleLeft, Tag = g, Font = new Font(Font, FontStyle.Bold), FlatStyle = FlatStyle.System };
                var group = g;
                header.Click += (s, e) => { group.Expanded = !group.Expanded; ActiveGroup = group; };
                panel.Controls.Add(header);
                if (!g.Expanded) continue;
                foreach (var l in g.ItemLinks)
                {
                    if (!l.Item.Visible) continue;
                    l.Item.NavBar = this;
                    var link = new LinkLabel { Text = l.Caption, Width = w - 12, Height = 22, Margin = new Padding(15, 3, 3, 0), Tag = l, Enabled = l.Item.Enabled };
                    l.Item.Appearance.ApplyTo(link);
                    var captured = l;
                    link.LinkClicked += (s, e) => PerformClick(captured);
                    panel.Controls.Add(link);
                }
            }
            panel.ResumeLayout();
        }
        // What a click on a link does: the item's LinkClicked, then the control's.
        public void PerformClick(NavBarItemLink link)
        {
            if (!link.Item.Enabled) return;
            link.Item.RaiseLinkClicked(link);
            if (LinkClicked != null) LinkClicked(this, new NavBarLinkEventArgs(link));
        }
    }
}
