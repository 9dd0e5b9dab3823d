/*
 * Flicker-free panel made focusable and set to process mouse events itself.
 */
using System.Windows.Forms;

namespace DevExpress.SolriNex.UserControls
{
    public class WheelPanel : FlickerFreePanel
    {
        public WheelPanel() : base() { SetStyle(ControlStyles.Selectable | ControlStyles.UserMouse, true); }
    }
}
