/*
 * Declares the owner contracts for the prefilter and for its form. Both expose the hosting control
 * and the filtered component. The prefilter owner also supplies the active look-and-feel and
 * inherits IPrefilterOwnerBase.
 */
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.LookAndFeel.Design;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Designer.Utils;


namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public interface IPrefilterOwner : IPrefilterOwnerBase {
		System.Windows.Forms.Control ControlOwner { get; }
		DevExpress.ZenmeRix.Controls.LookAndFeel.UserLookAndFeel ActiveLookAndFeel { get; }
		DevExpress.ZenmeRix.Controls.XtraEditors.Filtering.IFilteredComponent FilteredComponent { get; }
	}
	/// <summary>
	/// The form owner needs only the hosting control and the filtered component, not the
	/// look-and-feel.
	/// </summary>
	public interface IPrefilterFormOwner {
		System.Windows.Forms.Control ControlOwner { get; }
		DevExpress.ZenmeRix.Controls.XtraEditors.Filtering.IFilteredComponent FilteredComponent { get; }
	}
}
