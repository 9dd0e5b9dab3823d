/*
 * Declares the handler delegate for OLAP exception events and their dedicated args.
 */
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public delegate void PivotOlapExceptionEventHandler(object sender, PivotOlapExceptionEventArgs e);
}
