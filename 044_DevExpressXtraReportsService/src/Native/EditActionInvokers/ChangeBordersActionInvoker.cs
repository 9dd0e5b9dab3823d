/*
 * Changes which sides of a control draw borders, first clearing StylePriority.UseBorders so that
 * the control's own borders override a style.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.XtraPrinting;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    /// <summary>
    /// Invokes the ChangeBordersAction.
    /// </summary>
    public class ChangeBordersActionInvoker : EditActionBaseInvoker<ChangeBordersAction> {
        protected override void ControlInvoke(XRControl control, ChangeBordersAction editAction) {
            BorderSide borders = editAction.BorderSide;
            control.StylePriority.UseBorders = false;
            // None and All replace the borders outright. A single side is toggled with XOR, so
            // Left|Top toggled with Left gives Top. The listed combinations, and any other value,
            // leave Borders as it was.
            switch(borders) {
                case BorderSide.None:
                case BorderSide.All:
                    control.Borders = borders;
                    break;
                case BorderSide.Left: case BorderSide.Right: case BorderSide.Top: case BorderSide.Bottom:
                    control.Borders ^= borders;
                    break;
                case BorderSide.Left | BorderSide.Top: case BorderSide.Left | BorderSide.Right: case BorderSide.Top | BorderSide.Right: case BorderSide.Left | BorderSide.Top | BorderSide.Right:
                    break;
            }
        }
    }
}
