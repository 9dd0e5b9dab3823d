// Stand-in of the framework's editor container (DevExpress.ZenmeRix.Controls.XtraEditors.Container): a control that hosts one
// active in-place editor taken from a repository of default editors by value type.
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Container {
	public class HideException : Exception {
		public HideException() : base("The editor cannot be hidden.") { }
	}
	public class DefaultRepository {
		readonly Dictionary<Type, RepositoryItem> items = new Dictionary<Type, RepositoryItem>();
		public RepositoryItem GetRepositoryItem(Type valueType) {
			if(valueType == null) valueType = typeof(string);
			RepositoryItem item;
			if(!items.TryGetValue(valueType, out item)) {
				// In this stub bool gets a combo box, while the library gives bool a check editor.
				item = valueType.IsEnum || valueType == typeof(bool) ? (RepositoryItem)new RepositoryItemComboBox() : new RepositoryItemTextEdit();
				items[valueType] = item;
			}
			return item;
		}
	}
	public class EditorContainerHelper {
		readonly EditorContainer owner;
		readonly DefaultRepository defaultRepository = new DefaultRepository();
		int allowHideException;
		public EditorContainerHelper(EditorContainer owner) { this.owner = owner; }
		public EditorContainer Owner { get { return owner; } }
		public DefaultRepository DefaultRepository { get { return defaultRepository; } }
		public BaseEdit ActiveEditor { get; private set; }
		public bool AllowHideException { get { return allowHideException != 0; } }
		public void BeginAllowHideException() { allowHideException++; }
		public void EndAllowHideException() { allowHideException--; }
		public virtual void ActivateEditor(RepositoryItem item, System.Drawing.Rectangle bounds, object value) {
			DeactivateEditor(false);
			ActiveEditor = item.CreateEditor();
			ActiveEditor.Bounds = bounds;
			ActiveEditor.EditValue = value;
			if(owner != null) owner.Controls.Add(ActiveEditor);
			ActiveEditor.Focus();
		}
		/// <summary>
		/// canThrow is ignored here, since the editor is removed without any validation, so
		/// HideException is never thrown.
		/// </summary>
		public virtual void DeactivateEditor(bool canThrow) {
			if(ActiveEditor == null) return;
			BaseEdit editor = ActiveEditor;
			ActiveEditor = null;
			if(owner != null) owner.Controls.Remove(editor);
			editor.Dispose();
		}
	}
	public class EditorContainer : Control {
		EditorContainerHelper containerHelper;
		protected EditorContainerHelper ContainerHelper { get { return containerHelper ?? (containerHelper = CreateHelper()); } }
		protected virtual EditorContainerHelper CreateHelper() { return new EditorContainerHelper(this); }
		public BaseEdit ActiveEditor { get { return ContainerHelper.ActiveEditor; } }
	}
}
