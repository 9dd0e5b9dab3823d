/*
 * Widens every vertical gap in a Y-sorted selection by one grid height, leaving the first control
 * where it is.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class IncreaseVerticalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public IncreaseVerticalSpacingCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationY) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            // The inner loop also shifts every later control, so control k moves k grid heights in
            // total. With three controls, the second moves once and the third twice, and each gap
            // grows by exactly one grid height.
            for(int i = 1; i < controls.Count; ++i) {
                controls[i].LocationF = new PointF(controls[i].LocationF.X, controls[i].LocationF.Y + EditActionBaseInvoker.GridSizeInPixels.Height);
                for(int j = i + 1; j < controls.Count; ++j) {
                    controls[j].LocationF = new PointF(controls[j].LocationF.X, controls[j].LocationF.Y + EditActionBaseInvoker.GridSizeInPixels.Height);
                }
            }
        }
    }
}
