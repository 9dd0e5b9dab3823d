/*
 * Closes horizontal gaps in an X-sorted selection. The first control stays put, and each following
 * control is placed at the right edge of its already-moved predecessor, so the controls end up
 * side by side.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class RemoveHorizontalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public RemoveHorizontalSpacingCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationX) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i - 1].LocationF.X + controls[i - 1].SizeF.Width, controls[i].LocationF.Y);
            }
        }
    }
}
