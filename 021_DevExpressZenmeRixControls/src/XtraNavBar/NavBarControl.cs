// Rest of the nav bar (own logic): the control as far as its options call it; creating it asks the nav bar's licence provider.
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils.About;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
namespace DevExpress.ZenmeRix.Controls.XtraNavBar {
	public enum ExpandButtonMode { Normal }
	public enum NavPaneState { Expanded, Collapsed }
	[LicenseProvider(typeof(DXNavBarLicenseProvider))]
	public class NavBarControl : Control {
		readonly OptionsNavPane optionsNavPane;
		public NavBarControl() {
			LicenseManager.Validate(typeof(NavBarControl), this);
			optionsNavPane = new OptionsNavPane(this);
			optionsNavPane.Changed += new BaseOptionChangedEventHandler(OnOptionsNavPaneChanged);
		}
		public OptionsNavPane OptionsNavPane { get { return optionsNavPane; } }
		void OnOptionsNavPaneChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "NavPaneState" && !optionsNavPane.allowAnimation) optionsNavPane.actualNavPaneState = optionsNavPane.NavPaneState;
			LayoutChanged();
		}
		public virtual void LayoutChanged() {
			PerformLayout();
			Invalidate();
		}
	}
}
