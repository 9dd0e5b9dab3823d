// Stand-in for DevExpress.XtraBars.Docking, XtraSplashScreen and XtraWaitForm (dock panels, wait forms) over System.Windows.Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Docking
{
    public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }
    public enum DockVisibility { Visible, Hidden, AutoHide }

    public class DockPanelOptions
    {
        public bool ShowCloseButton { get; set; } = true;
    }

    public class ControlContainer : Panel
    {
        protected override void OnParentChanged(EventArgs e) { base.OnParentChanged(e); if (Parent is DockPanel) Dock = DockStyle.Fill; }
    }

    // A docked side panel with a caption; its ControlContainer fills the rest.
    public class DockPanel : Panel
    {
        readonly Label caption = new Label { Dock = DockStyle.Top, Height = 20, TextAlign = ContentAlignment.MiddleLeft, BackColor = SystemColors.ActiveCaption, ForeColor = SystemColors.ActiveCaptionText };
        DockingStyle dock;
        DockVisibility visibility;
        public DockPanel() { Controls.Add(caption); }
        public new DockingStyle Dock
        {
            get { return dock; }
            set
            {
                dock = value;
                base.Dock = value == DockingStyle.Left ? DockStyle.Left : value == DockingStyle.Right ? DockStyle.Right : value == DockingStyle.Top ? DockStyle.Top
                    : value == DockingStyle.Bottom ? DockStyle.Bottom : value == DockingStyle.Fill ? DockStyle.Fill : DockStyle.None;
            }
        }
        public override string Text { get { return base.Text; } set { base.Text = value; caption.Text = value; } }
        public Guid ID { get; set; }
        public DockPanelOptions Options { get; } = new DockPanelOptions();
        public Size OriginalSize { get; set; }
        public Size FloatSize { get; set; }
        public ControlContainer ControlContainer { get { return Controls.OfType<ControlContainer>().FirstOrDefault(); } }
        public DockVisibility Visibility { get { return visibility; } set { visibility = value; Visible = value != DockVisibility.Hidden; } }
        public event EventHandler ClosedPanel;
        public void Close() { Visibility = DockVisibility.Hidden; if (ClosedPanel != null) ClosedPanel(this, EventArgs.Empty); }
        public void Show() { Visibility = DockVisibility.Visible; }
        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); caption.SendToBack(); }
    }

    public class DockPanelCollection : System.Collections.ObjectModel.Collection<DockPanel>
    {
        public void AddRange(DockPanel[] panels) { foreach (var p in panels) Add(p); }
    }

    public class DockManager : Component, ISupportInitialize
    {
        public DockManager() { }
        public DockManager(IContainer container) { container.Add(this); }
        public ContainerControl Form { get; set; }
        public DockPanelCollection RootPanels { get; } = new DockPanelCollection();
        public List<string> TopZIndexControls { get; } = new List<string>();
        /// <summary>
        /// Panels gives the same collection as RootPanels in this stub, so it holds only panels
        /// added there; DevExpress's Panels lists every panel the manager owns, nested ones
        /// included, and RootPanels only the top-level ones.
        /// </summary>
        public DockPanelCollection Panels { get { return RootPanels; } }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraWaitForm
{
    public class WaitForm : DevExpress.XtraEditors.XtraForm
    {
        readonly Label caption = new Label { Dock = DockStyle.Top, Height = 24, Font = new Font(Control.DefaultFont, FontStyle.Bold), TextAlign = ContentAlignment.MiddleCenter };
        readonly Label description = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter };
        public WaitForm()
        {
            FormBorderStyle = FormBorderStyle.FixedToolWindow;
            StartPosition = FormStartPosition.CenterScreen;
            ShowInTaskbar = false;
            ClientSize = new Size(260, 70);
            Controls.Add(description);
            Controls.Add(caption);
        }
        public virtual void SetCaption(string text) { caption.Text = text; }
        public virtual void SetDescription(string text) { description.Text = text; }
    }
}

namespace DevExpress.XtraSplashScreen
{
    // Shows a wait form of the given type on the caller's thread, as long as it is asked to.
    public class SplashScreenManager : Component
    {
        readonly Form parent;
        readonly Type formType;
        Form shown;
        public SplashScreenManager() { }
        /// <summary>
        /// useFadeIn and useFadeOut are dropped in this stub, so the form just appears and
        /// disappears; DevExpress fades the splash form in or out when they are true.
        /// </summary>
        public SplashScreenManager(Form parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut) { parent = parentForm; formType = splashFormType; }
        public SplashScreenManager(Form parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut, bool allowGlowEffect) : this(parentForm, splashFormType, useFadeIn, useFadeOut) { }
        public bool IsSplashFormVisible { get { return shown != null && !shown.IsDisposed && shown.Visible; } }
        public void ShowWaitForm()
        {
            if (IsSplashFormVisible) return;
            shown = formType == null ? new DevExpress.XtraWaitForm.WaitForm() : (Form)Activator.CreateInstance(formType);
            shown.TopMost = true;
            shown.Show(parent);
            Application.DoEvents();
        }
        public void CloseWaitForm() { if (shown != null) { shown.Close(); shown.Dispose(); shown = null; } }
        public void SetWaitFormCaption(string caption) { var w = shown as DevExpress.XtraWaitForm.WaitForm; if (w != null) { w.SetCaption(caption); Application.DoEvents(); } }
        static SplashScreenManager defaultManager;
        public static SplashScreenManager Default { get { return defaultManager; } }
        public static void ShowForm(Type type) { defaultManager = new SplashScreenManager(null, type, false, false); defaultManager.ShowWaitForm(); }
        /// <summary>
        /// throwException is not used in this stub, so a second call simply replaces Default; in
        /// DevExpress, when it is true, showing a form while another splash form is open throws an
        /// exception.
        /// </summary>
        public static void ShowForm(Form parent, Type type, bool fadeIn, bool fadeOut, bool throwException) { defaultManager = new SplashScreenManager(parent, type, fadeIn, fadeOut); defaultManager.ShowWaitForm(); }
        public static void ShowForm(Form parent, Type type, bool fadeIn, bool fadeOut) { ShowForm(parent, type, fadeIn, fadeOut, false); }
        public static void CloseForm() { if (defaultManager != null) defaultManager.CloseWaitForm(); }
        public static void CloseForm(bool throwException) { CloseForm(); }
    }
}
