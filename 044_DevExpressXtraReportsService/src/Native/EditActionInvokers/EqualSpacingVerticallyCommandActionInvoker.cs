/*
 * Spaces selected controls evenly along Y. The controls arrive sorted by Y, and the gaps between
 * neighbours are summed and averaged. Each control is then placed that average distance below the
 * bottom edge of its already-moved predecessor.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class EqualSpacingVerticallyCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public EqualSpacingVerticallyCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationY) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            float space = 0f;
            for(int i = 1; i < controls.Count; ++i) {
                space += controls[i].LocationF.Y - (controls[i - 1].LocationF.Y + controls[i - 1].SizeF.Height);
            }
            // Example: heights of 10 with gaps of 4 and 8 give an average of 6, so the third
            // control lands 6 units below the moved second one.
            space /= controls.Count - 1;
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i].LocationF.X, controls[i - 1].LocationF.Y + controls[i - 1].SizeF.Height + space);
            }
        }
    }
}
