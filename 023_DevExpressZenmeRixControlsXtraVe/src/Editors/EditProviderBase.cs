// Missing own logic of the vertical grid: the edit-value providers the grid asks how to treat a row's in-place editor, and
// the editor-container helper that holds the active editor.
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {
	public enum EditorType { Text, Button, ComboBox, PopupContainer }
	public interface IAutoEditor {
		EditorType GetEditorType();
	}
	public class PGridEditorContainerHelper : DevExpress.ZenmeRix.Controls.XtraEditors.Container.EditorContainerHelper {
		public PGridEditorContainerHelper(DevExpress.ZenmeRix.Controls.XtraEditors.Container.EditorContainer owner) : base(owner) { }
	}
	internal class EditProviderBase {
		public EditProviderBase(RepositoryItem item) { Item = item; }
		public RepositoryItem Item { get; private set; }
		public virtual bool PerformEditValueAsString { get { return true; } }
		public virtual bool AllowConversionToDisplay() { return true; }
		public virtual bool PostChangedValue { get { return true; } }
		// Called when the grid shows and hides the row's editor.
		public void SubscribeEvents(PGridEditorContainerHelper containerHelper, RowProperties properties) { SubscribeOthersEvents(containerHelper, properties); }
		public void UnsubscribeEvents(PGridEditorContainerHelper containerHelper) { UnsubscribeOthersEvents(containerHelper); }
		protected virtual void SubscribeOthersEvents(PGridEditorContainerHelper containerHelper, RowProperties properties) { }
		protected virtual void UnsubscribeOthersEvents(PGridEditorContainerHelper containerHelper) { }
	}
	internal class ButtonEditProvider : EditProviderBase {
		public ButtonEditProvider(RepositoryItem item) : base(item) { }
	}
}
