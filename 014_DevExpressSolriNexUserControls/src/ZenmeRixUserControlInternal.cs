namespace DevExpress.SolriNex.UserControls {
	using System.ComponentModel;
	using System.Windows.Forms;
	using DevExpress.ZenmeRix.Controls.Utils;
	using DevExpress.ZenmeRix.Controls.XtraEditors;
	using DevExpress.SolriNex.StructuralParser;
	using DevExpress.ZenmeRix.Drawing;
	using DevExpress.SolriNex.Core;

	/// <summary>
	/// STOP! Do not inherit from this type; use SolriNexUserControl instead.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class ZenmeRixUserControlInternal : XtraUserControl {
		/// <summary>
		/// Gets the SolriNex images.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ImageCollectionBase Images16x16;

		/// <summary>
		/// Assigned in the base constructor, so Images16x16 is already set when derived constructor
		/// bodies run.
		/// </summary>
		public ZenmeRixUserControlInternal() : base() {
			this.Images16x16 = SharedImages.Images16x16;
		}
	}
}
