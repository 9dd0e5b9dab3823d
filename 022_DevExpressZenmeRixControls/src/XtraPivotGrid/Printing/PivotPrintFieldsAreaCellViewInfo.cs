/*
 * Adjusts a pivot grid fields-area cell for printing. It widens the best width by the gap between
 * two text measurements of the caption, sets the header text offsets, and picks which appearance
 * set the cell uses.
 */
using System;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing{
    public class PivotPrintFieldsAreaCellViewInfo: DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo.PivotFieldsAreaCellViewInfo {
        public PivotPrintFieldsAreaCellViewInfo(PivotGridViewInfo viewInfo, DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data.PivotFieldValueItem item) : base(viewInfo, item) { }
        public override int GetBestWidth(GraphicsCache graphicsCache) {
            HeaderObjectInfoArgs e = CreateHeaderInfoArgs(graphicsCache);
            int width = GetBestWidthCore(e);
            int width1, width2;
            HeaderObjectInfoArgs args = e;
            String caption = e.Caption;
            // Two measurements of the same caption are taken here. For example, with a base width
            // of 80, CalcTextSize giving 50 and MeasureString giving 56, the method returns 80 +
            // (56 - 50) = 86.
            width1 = args.Appearance.CalcTextSize(args.Graphics, caption, 0).ToSize().Width;
            width2 = args.Graphics.MeasureString(caption, args.Appearance.Font).ToSize().Width;
            width = width + (width2 - width1);
            return width;
        }
        /// <summary>
        /// The header text is offset by 2 on the left and 0 on the right.
        /// </summary>
        protected override int GetLeftHeaderTextOffset() { return 2; }
        protected override int GetRightHeaderTextOffset() { return 0; }
        protected override PivotGridAppearancesBase GetViewInfoAppearances() {
            // The paint appearance is used only when print appearance is turned off and the active
            // style is WindowsXP. Otherwise the combined print-and-paint appearance is used.
            if(!Data.OptionsPrint.UsePrintAppearance && Data.ActiveLookAndFeel.ActiveStyle == DevExpress.ZenmeRix.Controls.LookAndFeel.ActiveLookAndFeelStyle.WindowsXP)
                return Data.PaintAppearancePrint;
            return ViewInfo.PrintAndPaintAppearance;
        }
    }
}
