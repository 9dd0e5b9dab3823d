/*
 * Centers an X-sorted selection horizontally within the primary control's parent by shifting every
 * control by one shared offset, which keeps their relative layout.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class LayoutCenterHorizontallyCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public LayoutCenterHorizontallyCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationX) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            // The offset is half the parent width minus the midpoint of the first control's left
            // edge and the last control's right edge: a width of 100 with edges 10 and 50 gives 50
            // - 30 = 20.
            float controlsOffset = primaryControl.Parent.BoundsF.Width / 2 - (controls[0].LocationF.X + controls[controls.Count - 1].RightF) / 2;
            foreach(XRControl control in controls) {
                control.LocationF = new PointF(control.LocationF.X + controlsOffset, control.LocationF.Y);
            }
        }
    }
}
