/*
 * Panel that does all its painting in one buffered pass.
 */
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors;

namespace DevExpress.SolriNex.UserControls
{
    public class FlickerFreePanel : PanelControl
    {
        public FlickerFreePanel()
        {
            // Opaque skips the background erase; AllPaintingInWmPaint ignores WM_ERASEBKGND.
            SetStyle(ControlStyles.UserPaint | ControlStyles.Opaque | ControlStyles.AllPaintingInWmPaint | ControlStyles.DoubleBuffer, true);
        }
    }
}
