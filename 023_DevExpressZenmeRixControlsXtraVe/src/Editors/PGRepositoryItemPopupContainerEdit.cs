/*
 * Defines a popup-container repository item for the vertical grid under its own editor name,
 * registering that name once in the shared editor registry so the item can be resolved by name.
 * Clone rebuilds the item through the public constructor and then copies the source settings with
 * Assign.
 */
using DevExpress.ZenmeRix.Controls.Accessibility;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Registrator;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {
	internal class PGRepositoryItemPopupContainerEdit : RepositoryItemPopupContainerEdit, IAutoEditor {
		static PGRepositoryItemPopupContainerEdit() {
			// The type initializer runs once, and this check also skips the add when the name is
			// already registered, so the registry never gets a duplicate entry.
			if(!EditorRegistrationInfo.Default.Editors.Contains("PGPopupContainerEdit")) {
				EditorRegistrationInfo.Default.Editors.Add(new EditorClassInfo("PGPopupContainerEdit", typeof(PGPopupContainerEdit),
					typeof(PGRepositoryItemPopupContainerEdit), typeof(PopupContainerEditViewInfo),
					new ButtonEditPainter(), false, EditImageIndexes.PopupContainerEdit, typeof(PopupEditAccessible)));
			}
		}
		public PGRepositoryItemPopupContainerEdit() {
			// The popup close button is off by default for every new instance.
			ShowPopupCloseButton = false;
		}
		public override string EditorTypeName {
			// This must match the name registered in the static constructor.
			get { return "PGPopupContainerEdit"; }
		}
		EditorType IAutoEditor.GetEditorType() {
			return EditorType.PopupContainer;
		}
		public override object Clone() {
			PGRepositoryItemPopupContainerEdit item = new PGRepositoryItemPopupContainerEdit();
			item.Assign(this);
			return item;
		}
	}
}
