/*
 * Centers a Y-sorted selection vertically within the primary control's parent by shifting controls
 * by one shared offset. Only controls in the same band as the primary control are moved.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class LayoutCenterVerticallyCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        public LayoutCenterVerticallyCommandActionInvoker()
            : base(EditActionBaseInvoker.CompareControlsByLocationY) {
        }

        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            var filteredControls = controls.Where(c => c.Band == primaryControl.Band);
            // The offset uses the first and last controls of the whole list: half the parent
            // height minus the midpoint of the first top edge and the last bottom edge.
            float controlsOffset = primaryControl.Parent.BoundsF.Height / 2 - (controls[0].LocationF.Y + controls[controls.Count - 1].BottomF) / 2;
            foreach(XRControl control in filteredControls) {
                control.LocationF = new PointF(control.LocationF.X, control.LocationF.Y + controlsOffset);
            }
        }
    }
}
