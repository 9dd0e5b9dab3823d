/*
 * Declares the owner contracts for pivot grid printing: one exposes print options, and a printable
 * owner offers custom-draw hooks for headers, field values and cells during export.
 */
using System.Drawing.Design;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraPrinting;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Customization;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.Printing;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing {
	public interface IPivotGridOptionsPrintOwner {
		PivotGridOptionsPrint OptionsPrint { get; }
	}
	public interface IPivotGridPrinterOwner : IPrintable {
		/// <summary>
		/// Each hook gets the brick being produced and the matching view info, and takes the export
		/// appearance by ref so it can be replaced; each returns a bool.
		/// </summary>
		bool CustomDrawHeader(IVisualBrick brick, PivotHeaderViewInfoBase headerViewInfo, ref ExportAppearanceObject appearance);
		bool CustomDrawFieldValue(IVisualBrick brick, PivotFieldsAreaCellViewInfoBase fieldViewInfo, ref ExportAppearanceObject appearance);
		bool CustomDrawCell(IVisualBrick brick, PivotCellViewInfo cellViewInfo, ref ExportAppearanceObject appearance);
	}
}
