// Missing own logic of the vertical grid: the editor registered for the property grid's popup container item.
using DevExpress.ZenmeRix.Controls.XtraEditors;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {
	internal class PGPopupContainerEdit : PopupContainerEdit {
		public override string EditorTypeName { get { return "PGPopupContainerEdit"; } }
	}
}
