/*
 * Changes only the horizontal part of a control's text alignment. The vertical row (top, middle or
 * bottom) is kept from the current alignment, and the column (left, center, right or justify) is
 * taken from the requested one. The result is written back and UseTextAlignment is cleared, so the
 * control's own alignment overrides styles.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System;
    using DevExpress.XtraPrinting;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class ChangeTextAlignmentActionInvoker : EditActionBaseInvoker<ChangeTextAlignmentAction> {
        /// <summary>
        /// The outer switch picks the row from the current value, and the inner switch picks the
        /// column from the new value. For example, current BottomRight with new TopCenter returns
        /// BottomCenter. A new value outside the twelve named alignments throws ArgumentException
        /// naming newTextAlignment.
        /// </summary>
        static TextAlignment ChangeHorizontalAlignment(TextAlignment currentTextAlignment, TextAlignment newTextAlignment) {
            switch(currentTextAlignment) {
                case TextAlignment.TopLeft:
                case TextAlignment.TopCenter:
                case TextAlignment.TopRight:
                case TextAlignment.TopJustify:
                    // Top row: each Left, Center, Right or Justify request, at any height, maps to
                    // the Top variant of that column.
                    switch(newTextAlignment) {
                        case TextAlignment.TopLeft:
                        case TextAlignment.MiddleLeft:
                        case TextAlignment.BottomLeft:
                            return TextAlignment.TopLeft;
                        case TextAlignment.TopCenter:
                        case TextAlignment.MiddleCenter:
                        case TextAlignment.BottomCenter:
                            return TextAlignment.TopCenter;
                        case TextAlignment.TopRight:
                        case TextAlignment.MiddleRight:
                        case TextAlignment.BottomRight:
                            return TextAlignment.TopRight;
                        case TextAlignment.TopJustify:
                        case TextAlignment.MiddleJustify:
                        case TextAlignment.BottomJustify:
                            return TextAlignment.TopJustify;
                        default:
                            throw new ArgumentException("newTextAlignment");
                    }
                case TextAlignment.MiddleLeft:
                case TextAlignment.MiddleCenter:
                case TextAlignment.MiddleRight:
                case TextAlignment.MiddleJustify:
                    // Middle row: the requested column is kept at middle height, so TopJustify
                    // gives MiddleJustify and BottomLeft gives MiddleLeft.
                    switch(newTextAlignment) {
                        case TextAlignment.TopLeft:
                        case TextAlignment.MiddleLeft:
                        case TextAlignment.BottomLeft:
                            return TextAlignment.MiddleLeft;
                        case TextAlignment.TopCenter:
                        case TextAlignment.MiddleCenter:
                        case TextAlignment.BottomCenter:
                            return TextAlignment.MiddleCenter;
                        case TextAlignment.TopRight:
                        case TextAlignment.MiddleRight:
                        case TextAlignment.BottomRight:
                            return TextAlignment.MiddleRight;
                        case TextAlignment.TopJustify:
                        case TextAlignment.MiddleJustify:
                        case TextAlignment.BottomJustify:
                            return TextAlignment.MiddleJustify;
                        default:
                            throw new ArgumentException("newTextAlignment");
                    }
                case TextAlignment.BottomLeft:
                case TextAlignment.BottomCenter:
                case TextAlignment.BottomRight:
                case TextAlignment.BottomJustify:
                    // Bottom row: the requested column moves to the bottom, so MiddleLeft gives
                    // BottomLeft and TopRight gives BottomRight.
                    switch(newTextAlignment) {
                        case TextAlignment.TopLeft:
                        case TextAlignment.MiddleLeft:
                        case TextAlignment.BottomLeft:
                            return TextAlignment.BottomLeft;
                        case TextAlignment.TopCenter:
                        case TextAlignment.MiddleCenter:
                        case TextAlignment.BottomCenter:
                            return TextAlignment.BottomCenter;
                        case TextAlignment.TopRight:
                        case TextAlignment.MiddleRight:
                        case TextAlignment.BottomRight:
                            return TextAlignment.BottomRight;
                        case TextAlignment.TopJustify:
                        case TextAlignment.MiddleJustify:
                        case TextAlignment.BottomJustify:
                            return TextAlignment.BottomJustify;
                        default:
                            throw new ArgumentException("newTextAlignment");
                    }
            }
            // This is reached only when the current alignment is none of the twelve handled
            // values, because every inner switch either returns or throws.
            throw new ArgumentException("currentTextAlignment");
        }

        protected override void ControlInvoke(XRControl control, ChangeTextAlignmentAction editAction) {
            // The current alignment is read before the new one is assigned, which is what lets the
            // vertical position survive the change.
            control.TextAlignment = ChangeHorizontalAlignment(control.TextAlignment, editAction.TextAlignment);
            control.StylePriority.UseTextAlignment = false;
        }
    }
}
