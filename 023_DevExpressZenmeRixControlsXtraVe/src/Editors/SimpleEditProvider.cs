/*
 * Edit provider that turns off string-based edit value handling and display conversion for its
 * repository item.
 */
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {
	internal class SimpleEditProvider : EditProviderBase {
		public SimpleEditProvider(RepositoryItem item) : base(item) { }
		public override bool PerformEditValueAsString { get { return false; } }
		public override bool AllowConversionToDisplay() {
			return false;
		}
	}
}
