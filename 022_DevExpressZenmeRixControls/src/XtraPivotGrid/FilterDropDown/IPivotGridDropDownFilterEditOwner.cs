/*
 * Declares the single callback a drop-down filter editor uses to ask its owner to close the
 * filter.
 */
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.Data.Filtering;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.FilterDropDown {
	public interface IPivotGridDropDownFilterEditOwner {
		void CloseFilter();
	}
}
