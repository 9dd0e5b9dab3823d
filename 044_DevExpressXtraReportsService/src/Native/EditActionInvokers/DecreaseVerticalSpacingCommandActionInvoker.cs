/*
 * Narrows vertical gaps in a selection that is expected in Y order, matching the comparer passed
 * to the base. Each control after the first moves up by one grid height, together with every
 * control after it, unless that would put it above its predecessor.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Collections.Generic;
    using DevExpress.XtraReports.UI;

    internal class DecreaseVerticalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public DecreaseVerticalSpacingCommandActionInvoker(): base(CompareControlsByLocationY) { }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            for(int i = 1; i < controls.Count; i++) {
                // For example, Y positions 0, 10 and 30 with a grid height of 8 become 0, 2 and
                // 14, and an equal Y is still allowed.
                if(controls[i].LocationF.Y - GridSizeInPixels.Height >= controls[i - 1].LocationF.Y) {
                    controls[i].LocationF = new System.Drawing.PointF(controls[i].LocationF.X, controls[i].LocationF.Y - GridSizeInPixels.Height);
                    for(int j = i + 1; j < controls.Count; j++) {
                        controls[j].LocationF = new System.Drawing.PointF(controls[j].LocationF.X, controls[j].LocationF.Y - GridSizeInPixels.Height);
                    }
                }
            }
        }
    }
}
