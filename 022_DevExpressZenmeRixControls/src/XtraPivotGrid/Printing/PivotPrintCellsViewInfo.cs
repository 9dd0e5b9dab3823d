/*
 * Supplies cell layout info for printing a pivot grid, with no focused-cell rectangle and grid
 * lines chosen from the print options.
 */
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing {
	using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
	using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing;
	using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using System.Drawing.Printing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;

	public class PivotPrintCellsViewInfo : PivotCellsViewInfo {
		public PivotPrintCellsViewInfo(PivotGridPrintViewInfo viewInfo) : base(viewInfo) {
		}
		protected override bool DrawFocusedCellRect { get { return false; } }
		public override bool ShowVertLines {
			get {
				// A Default print option uses the on-screen view setting; any value other than
				// True, including False, hides vertical lines.
				if (((PivotGridData)Data).OptionsPrint.PrintVertLines == DefaultBoolean.Default)
					return Data.OptionsView.ShowVertLines;
				if (((PivotGridData)Data).OptionsPrint.PrintVertLines != DefaultBoolean.True) return false;
				return true;
			}
		}
		public override bool ShowHorzLines {
			get {
				// Same three-way rule as ShowVertLines, applied to horizontal lines.
				if (((PivotGridData)Data).OptionsPrint.PrintHorzLines == DefaultBoolean.Default)
					return Data.OptionsView.ShowHorzLines;
				if (((PivotGridData)Data).OptionsPrint.PrintHorzLines != DefaultBoolean.True) return false;
				return true;
			}
		}
	}
}
