/*
 * Contract letting bar objects report their manager and decide whether an open menu closes on
 * clicks, on outer clicks or on focus loss.
 */
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Controls {
    public interface IBarObject {
        bool IsBarObject { get; }
		BarManager Manager { get; }
		BarMenuCloseType ShouldCloseMenuOnClick(MouseInfoArgs e, Control child);
		bool ShouldCloseOnOuterClick(MouseInfoArgs e);
		bool ShouldCloseOnLostFocus(Control newFocus);
    }
}
