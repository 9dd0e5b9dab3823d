/*
 * Closes vertical gaps in a Y-sorted selection. The first control stays put, and each following
 * control is placed at the bottom edge of its already-moved predecessor, so the controls end up
 * stacked.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class RemoveVerticalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public RemoveVerticalSpacingCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationY) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i].LocationF.X, controls[i - 1].LocationF.Y + controls[i - 1].SizeF.Height);
            }
        }
    }
}
