// Stand-in for DevExpress.XtraTab and XtraTabbedMdi (tab control, tabbed MDI children) over System.Windows.Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public enum ClosePageButtonShowMode { Default, InAllTabPageHeaders, InActiveTabPageHeader, InActiveTabPageHeaderAndOnMouseHover, InAllTabPagesAndTabControlHeader, InTabControlHeader }
    public enum TabButtonShowMode { Default, Always, Never, WhenNeeded }

    public class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; private set; }
        public XtraTabPage Page { get; private set; }
    }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public class XtraTabPage : TabPage
    {
        public XtraTabPage() { }
        public XtraTabPage(string text) : base(text) { }
        /// <summary>
        /// Only stored: the tab headers in this stub show no image, whereas DevExpress draws a
        /// page's image in its tab header.
        /// </summary>
        public Image Image { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public SuperToolTip SuperTip { get; set; }
    }

    public class XtraTabPageCollection
    {
        readonly TabControl.TabPageCollection inner;
        internal XtraTabPageCollection(TabControl.TabPageCollection inner) { this.inner = inner; }
        public void Add(XtraTabPage page) { inner.Add(page); }
        public XtraTabPage Add(string text) { var p = new XtraTabPage(text); inner.Add(p); return p; }
        public void AddRange(XtraTabPage[] pages) { inner.AddRange(pages); }
        public void Remove(XtraTabPage page) { inner.Remove(page); }
        public void RemoveAt(int index) { inner.RemoveAt(index); }
        public void Clear() { inner.Clear(); }
        public int Count { get { return inner.Count; } }
        public XtraTabPage this[int index] { get { return (XtraTabPage)inner[index]; } }
        public int IndexOf(XtraTabPage page) { return inner.IndexOf(page); }
        public System.Collections.IEnumerator GetEnumerator() { return inner.GetEnumerator(); }
    }

    public class XtraTabControl : TabControl, ISupportInitialize
    {
        DefaultBoolean showTabHeader = DefaultBoolean.Default;
        XtraTabPage lastPage;
        public XtraTabControl() { }
        public new XtraTabPageCollection TabPages { get { return new XtraTabPageCollection(base.TabPages); } }
        public XtraTabPage SelectedTabPage { get { return SelectedTab as XtraTabPage; } set { SelectedTab = value; } }
        public int SelectedTabPageIndex { get { return SelectedIndex; } set { SelectedIndex = value; } }
        /// <summary>
        /// Only stored: this stub draws no close buttons on its tabs, unlike DevExpress, where this
        /// mode decides which tab headers show one.
        /// </summary>
        public ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }
        public TabButtonShowMode HeaderButtonsShowMode { get; set; }
        // Without tab headers the pages switch only from code.
        public DefaultBoolean ShowTabHeader
        {
            get { return showTabHeader; }
            set
            {
                showTabHeader = value;
                if (value == DefaultBoolean.False) { base.Appearance = TabAppearance.FlatButtons; ItemSize = new Size(0, 1); SizeMode = TabSizeMode.Fixed; }
                else { base.Appearance = TabAppearance.Normal; SizeMode = TabSizeMode.Normal; }
            }
        }
        public event TabPageChangedEventHandler SelectedPageChanged;
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            var now = SelectedTabPage;
            if (SelectedPageChanged != null) SelectedPageChanged(this, new TabPageChangedEventArgs(lastPage, now));
            lastPage = now;
        }
        public void BeginInit() { }
        public void EndInit() { lastPage = SelectedTabPage; }
    }
}

namespace DevExpress.XtraTabbedMdi
{
    public class XtraMdiTabPage
    {
        internal XtraMdiTabPage(Form child) { MdiChild = child; }
        public Form MdiChild { get; private set; }
        public string Text { get { return MdiChild.Text; } set { MdiChild.Text = value; } }
        /// <summary>
        /// Only stored: the strip's tabs are built from Text alone, so no image shows, unlike
        /// DevExpress, which draws it in the MDI tab header.
        /// </summary>
        public Image Image { get; set; }
    }

    public class MdiTabPageEventArgs : EventArgs
    {
        public MdiTabPageEventArgs(XtraMdiTabPage page) { Page = page; }
        public XtraMdiTabPage Page { get; private set; }
    }
    public delegate void MdiTabPageEventHandler(object sender, MdiTabPageEventArgs e);

    public class XtraMdiTabPageCollection : System.Collections.ObjectModel.ReadOnlyCollection<XtraMdiTabPage>
    {
        internal XtraMdiTabPageCollection(IList<XtraMdiTabPage> list) : base(list) { }
    }

    // Shows each MDI child of MdiParent maximised, with a tab strip above them to switch between children.
    public class XtraTabbedMdiManager : Component, ISupportInitialize
    {
        Form mdiParent;
        readonly List<XtraMdiTabPage> pages = new List<XtraMdiTabPage>();
        readonly TabControl strip = new TabControl { Dock = DockStyle.Top, Height = 24 };
        bool switching;
        public XtraTabbedMdiManager() { }
        public XtraTabbedMdiManager(IContainer container) { container.Add(this); }
        /// <summary>
        /// Only stored here as well: the strip is a plain TabControl, so no close buttons appear on
        /// the MDI tabs as they do in DevExpress.
        /// </summary>
        public DevExpress.XtraTab.ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }
        public DevExpress.XtraTab.TabButtonShowMode HeaderButtonsShowMode { get; set; }
        /// <summary>
        /// Never applied to the strip in this stub, whereas DevExpress uses it to style the MDI tab
        /// headers.
        /// </summary>
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public event MdiTabPageEventHandler PageAdded;
        public event MdiTabPageEventHandler PageRemoved;
        public event EventHandler SelectedPageChanged;
        public event MouseEventHandler MouseDown;
        public XtraMdiTabPageCollection Pages { get { return new XtraMdiTabPageCollection(pages); } }
        public XtraMdiTabPage SelectedPage
        {
            get { var a = mdiParent == null ? null : mdiParent.ActiveMdiChild; return pages.FirstOrDefault(p => p.MdiChild == a) ?? (strip.SelectedIndex >= 0 && strip.SelectedIndex < pages.Count ? pages[strip.SelectedIndex] : null); }
            set { if (value != null) value.MdiChild.Activate(); }
        }
        public Form MdiParent
        {
            get { return mdiParent; }
            set
            {
                if (mdiParent != null) mdiParent.MdiChildActivate -= ChildActivated;
                mdiParent = value;
                if (value == null) return;
                value.MdiChildActivate += ChildActivated;
                strip.Visible = false;
                strip.SelectedIndexChanged += (s, e) =>
                {
                    if (switching || strip.SelectedIndex < 0 || strip.SelectedIndex >= pages.Count) return;
                    pages[strip.SelectedIndex].MdiChild.Activate();
                };
                strip.MouseDown += (s, e) => { if (MouseDown != null) MouseDown(this, e); };
                value.Controls.Add(strip);
            }
        }
        void ChildActivated(object sender, EventArgs e)
        {
            var child = mdiParent.ActiveMdiChild;
            if (child != null && !pages.Any(p => p.MdiChild == child))
            {
                var page = new XtraMdiTabPage(child);
                pages.Add(page);
                child.WindowState = FormWindowState.Maximized;
                child.FormClosed += (s, a) => Remove(page);
                child.TextChanged += (s, a) => RefreshStrip();
                child.MdiChildActivate += (s, a) => { };
                RefreshStrip();
                if (PageAdded != null) PageAdded(this, new MdiTabPageEventArgs(page));
            }
            RefreshStrip();
            if (SelectedPageChanged != null) SelectedPageChanged(this, EventArgs.Empty);
        }
        void Remove(XtraMdiTabPage page)
        {
            pages.Remove(page);
            RefreshStrip();
            if (PageRemoved != null) PageRemoved(this, new MdiTabPageEventArgs(page));
            if (SelectedPageChanged != null) SelectedPageChanged(this, EventArgs.Empty);
        }
        void RefreshStrip()
        {
            switching = true;
            try
            {
                strip.TabPages.Clear();
                foreach (var p in pages) strip.TabPages.Add(new TabPage(p.Text));
                var a = mdiParent == null ? null : mdiParent.ActiveMdiChild;
                int i = pages.FindIndex(p => p.MdiChild == a);
                if (i >= 0) strip.SelectedIndex = i;
                strip.Visible = pages.Count > 0;
                if (strip.Visible) strip.BringToFront();
            }
            finally { switching = false; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
