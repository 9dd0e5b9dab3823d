/*
 * Widens every horizontal gap in an X-sorted selection by one grid width, leaving the first
 * control where it is.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class IncreaseHorizontalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public IncreaseHorizontalSpacingCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationX) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            // The inner loop also shifts every later control, so control k moves k grid widths in
            // total. With three controls, the second moves once and the third twice, and each gap
            // grows by exactly one grid width.
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i].LocationF.X + EditActionBaseInvoker.GridSizeInPixels.Width, controls[i].LocationF.Y);
                for(int j = i + 1; j < controls.Count; ++j) {
                    controls[j].LocationF = new PointF(controls[j].LocationF.X + EditActionBaseInvoker.GridSizeInPixels.Width, controls[j].LocationF.Y);
                }
            }
        }
    }
}
