/*
 * Spaces selected controls evenly along X. The controls arrive sorted by X, and the gaps between
 * neighbours are summed and averaged. Each control is then placed that average distance after the
 * right edge of its already-moved predecessor.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class EqualSpacingHorizontallyCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public EqualSpacingHorizontallyCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationX) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            float space = 0f;
            for(int i = 1; i < controls.Count; ++i) {
                space += controls[i].LocationF.X - (controls[i - 1].LocationF.X + controls[i - 1].SizeF.Width);
            }
            // Example: widths of 10 with gaps of 10 and 20 give an average of 15, so the third
            // control lands 15 units right of the moved second one.
            space /= controls.Count - 1;
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i - 1].LocationF.X + controls[i - 1].SizeF.Width + space, controls[i].LocationF.Y);
            }
        }
    }
}
