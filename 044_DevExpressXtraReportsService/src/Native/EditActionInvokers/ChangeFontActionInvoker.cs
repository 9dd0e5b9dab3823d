/*
 * Builds a new font from the control's effective font, replacing only the family, size or style
 * that the action supplies. An empty family name, or a null size or style, keeps the current
 * value. It then clears UseFont so the new font overrides styles.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Drawing;
    using DevExpress.XtraPrinting;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class ChangeFontActionInvoker : EditActionBaseInvoker<ChangeFontAction> {
        static float CalculateFontSize(float specifiedFontSize, GraphicsUnit unit) {
            // The size arrives at 96 per inch and is rescaled to 300 per inch (document units),
            // then to the font's unit. For example, 12 becomes 37.5 document units, which is 9
            // points.
            float fontSizeInDocUnits = GraphicsUnitConverter.Convert(specifiedFontSize, 96f, 300f);
            return GraphicsUnitConverter.Convert(fontSizeInDocUnits, GraphicsUnit.Document, unit);
        }

        protected override void ControlInvoke(XRControl control, ChangeFontAction editAction) {
            Font font = control.GetEffectiveFont();
            var fontFamilyName = string.IsNullOrEmpty(editAction.FontFamilyName) ? font.FontFamily.Name : editAction.FontFamilyName;
            float fontSize = editAction.FontSize == null ? font.Size : CalculateFontSize(editAction.FontSize.Value, font.Unit);
            FontStyle fontStyle = editAction.FontStyle == null ? font.Style : (FontStyle)editAction.FontStyle.Value;
            control.Font = new Font(fontFamilyName, fontSize, fontStyle);
            control.StylePriority.UseFont = false;
        }
    }
}
