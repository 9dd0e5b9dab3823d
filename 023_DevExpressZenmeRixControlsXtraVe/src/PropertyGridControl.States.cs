/*
 * OneRowState is a RowsStateBase built for a single row whose top visible row lookup returns the
 * inherited TopVisibleRowIndex, ignoring the grid and row arguments.
 */
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.ViewInfo;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid {
	class OneRowState : RowsStateBase {
		public OneRowState(BaseRow row) : base(row) {
		}
		protected override int GetTopVisibleRowIndex(PropertyGridControl grid, BaseRow row) {
			return TopVisibleRowIndex;
		}
	} 
}
