// Stand-in of the shell's toolbox (IToolboxService): items by tab (category), in the order they were added.
using System;
using System.Collections.Generic;
using System.ComponentModel.Design;
using System.Drawing.Design;

namespace VisualStudio {
	public sealed class Toolbox : IToolboxService {
		const string STR_DefaultCategory = "General";
		readonly Dictionary<string, ToolboxItemCollection> _Tabs = new Dictionary<string, ToolboxItemCollection>();
		readonly List<string> _Order = new List<string>();

		public CategoryNameCollection CategoryNames {
			get { return new CategoryNameCollection(_Order.ToArray()); }
		}
		public void AddToolboxItem(ToolboxItem toolboxItem) {
			AddToolboxItem(toolboxItem, STR_DefaultCategory);
		}
		public void AddToolboxItem(ToolboxItem toolboxItem, string category) {
			List<ToolboxItem> items = new List<ToolboxItem>();
			ToolboxItemCollection tab;
			if (_Tabs.TryGetValue(category, out tab))
				foreach (ToolboxItem item in tab)
					items.Add(item);
			else
				_Order.Add(category);
			items.Add(toolboxItem);
			_Tabs[category] = new ToolboxItemCollection(items.ToArray());
		}
		public ToolboxItemCollection GetToolboxItems(string category) {
			ToolboxItemCollection tab;
			return _Tabs.TryGetValue(category, out tab) ? tab : new ToolboxItemCollection(new ToolboxItem[0]);
		}
		public ToolboxItemCollection GetToolboxItems() {
			List<ToolboxItem> items = new List<ToolboxItem>();
			foreach (string category in _Order)
				foreach (ToolboxItem item in _Tabs[category])
					items.Add(item);
			return new ToolboxItemCollection(items.ToArray());
		}
		public ToolboxItemCollection GetToolboxItems(IDesignerHost host) {
			return GetToolboxItems();
		}
		public ToolboxItemCollection GetToolboxItems(string category, IDesignerHost host) {
			return GetToolboxItems(category);
		}

		// Not used by the add-in.
		string IToolboxService.SelectedCategory { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		/// <summary>
		/// These members throw NotImplementedException in this stub, where the shell's toolbox
		/// service carries them out.
		/// </summary>
		void IToolboxService.AddCreator(ToolboxItemCreatorCallback creator, string format) { throw new NotImplementedException(); }
		void IToolboxService.AddCreator(ToolboxItemCreatorCallback creator, string format, IDesignerHost host) { throw new NotImplementedException(); }
		void IToolboxService.AddLinkedToolboxItem(ToolboxItem toolboxItem, IDesignerHost host) { throw new NotImplementedException(); }
		void IToolboxService.AddLinkedToolboxItem(ToolboxItem toolboxItem, string category, IDesignerHost host) { throw new NotImplementedException(); }
		ToolboxItem IToolboxService.DeserializeToolboxItem(object serializedObject) { throw new NotImplementedException(); }
		ToolboxItem IToolboxService.DeserializeToolboxItem(object serializedObject, IDesignerHost host) { throw new NotImplementedException(); }
		ToolboxItem IToolboxService.GetSelectedToolboxItem() { throw new NotImplementedException(); }
		ToolboxItem IToolboxService.GetSelectedToolboxItem(IDesignerHost host) { throw new NotImplementedException(); }
		bool IToolboxService.IsSupported(object serializedObject, IDesignerHost host) { throw new NotImplementedException(); }
		bool IToolboxService.IsSupported(object serializedObject, global::System.Collections.ICollection filterAttributes) { throw new NotImplementedException(); }
		bool IToolboxService.IsToolboxItem(object serializedObject) { throw new NotImplementedException(); }
		bool IToolboxService.IsToolboxItem(object serializedObject, IDesignerHost host) { throw new NotImplementedException(); }
		void IToolboxService.Refresh() { throw new NotImplementedException(); }
		void IToolboxService.RemoveCreator(string format) { throw new NotImplementedException(); }
		void IToolboxService.RemoveCreator(string format, IDesignerHost host) { throw new NotImplementedException(); }
		void IToolboxService.RemoveToolboxItem(ToolboxItem toolboxItem) { throw new NotImplementedException(); }
		void IToolboxService.RemoveToolboxItem(ToolboxItem toolboxItem, string category) { throw new NotImplementedException(); }
		void IToolboxService.SelectedToolboxItemUsed() { throw new NotImplementedException(); }
		object IToolboxService.SerializeToolboxItem(ToolboxItem toolboxItem) { throw new NotImplementedException(); }
		bool IToolboxService.SetCursor() { throw new NotImplementedException(); }
		void IToolboxService.SetSelectedToolboxItem(ToolboxItem toolboxItem) { throw new NotImplementedException(); }
	}
}
