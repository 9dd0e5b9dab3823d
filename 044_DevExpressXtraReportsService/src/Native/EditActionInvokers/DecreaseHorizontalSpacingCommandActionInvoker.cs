/*
 * Narrows horizontal gaps in a selection that is expected in X order, matching the comparer passed
 * to the base. Each control after the first moves left by one grid width, together with every
 * control after it. The move is skipped when it would put the control left of its predecessor.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Collections.Generic;
    using DevExpress.XtraReports.UI;

    internal class DecreaseHorizontalSpacingCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public DecreaseHorizontalSpacingCommandActionInvoker(): base(CompareControlsByLocationX) { }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            // For example, X positions 0, 20 and 50 with a grid width of 8 become 0, 12 and 34; a
            // control already touching its predecessor's X stays put.
            for(int i = 1; i < controls.Count; i++) {
                if(controls[i].LocationF.X - GridSizeInPixels.Width < controls[i - 1].LocationF.X)
                    continue;
                controls[i].LocationF = new System.Drawing.PointF(controls[i].LocationF.X - GridSizeInPixels.Width, controls[i].LocationF.Y);
                for(int j = i + 1; j < controls.Count; j++) {
                    controls[j].LocationF = new System.Drawing.PointF(controls[j].LocationF.X - GridSizeInPixels.Width, controls[j].LocationF.Y);
                }
            }
        }
    }
}
