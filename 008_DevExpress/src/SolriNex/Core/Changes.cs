// The core's model of code changes that the background code-issue check (012) queues: a change (an element of a
// file added or removed), the items it asks to check again, and the arguments of the checks' results.
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	/// <summary>An element of a file that was added or removed; the file is checked again where the element stood.</summary>
	public class ChangeDescriptor {
		readonly List<ChangeDescriptorItem> _Items = new List<ChangeDescriptorItem>();
		public ChangeDescriptor(string path, IElement element) {
			Path = path;
			Element = element;
			SourceFile file = element == null ? null : element.FirstFile as SourceFile;
			if (file != null) {
				ChangeDescriptorItem item = new ChangeDescriptorItem(this, file);
				item.Scope = element.ToLanguageElement();
				_Items.Add(item);
			}
		}
		public string Path { get; private set; }
		public IElement Element { get; private set; }
		public ChangeDescriptorType ChangeType { get; set; }
		public IEnumerable<ChangeDescriptorItem> AffectedItems { get { return _Items.ToArray(); } }
		public ChangeDescriptorItem[] AffectedItemsArray { get { return _Items.ToArray(); } }
		public IEnumerable<ChangeDescriptorItem> CheckedItems { get { return _Items.FindAll(item => item.IsChecked); } }
		public IEnumerable<ChangeDescriptorItem> UnCheckedItems { get { return _Items.FindAll(item => !item.IsChecked); } }
		/// <summary>Whether this change makes the other one needless: a later change of the same element of the same file.</summary>
		public bool Excludes(ChangeDescriptor other) {
			if (other == null || other == this || Element == null || other.Element == null)
				return false;
			return string.Equals(Path, other.Path, StringComparison.OrdinalIgnoreCase) && Element.FullName == other.Element.FullName;
		}
		public void RemoveItem(ChangeDescriptorItem item) {
			_Items.Remove(item);
		}
		public void RemoveIdenticalItems(IEnumerable<ChangeDescriptorItem> items) {
			if (items == null)
				return;
			foreach (ChangeDescriptorItem other in items)
				_Items.RemoveAll(item => item.IsEqualTo(other));
		}
		/// <summary>Takes over the other change's items that this one does not hold yet.</summary>
		public void AddNewItems(IEnumerable<ChangeDescriptorItem> items) {
			if (items == null)
				return;
			foreach (ChangeDescriptorItem other in items)
				if (!_Items.Exists(item => item.IsEqualTo(other)))
					_Items.Add(new ChangeDescriptorItem(this, other.FileNode) { Scope = other.Scope });
		}
	}
	/// <summary>A file to check for code issues, in a scope of it (the whole file when none), for a change or on its own.</summary>
	public class ChangeDescriptorItem {
		public ChangeDescriptorItem(ChangeDescriptor change, SourceFile fileNode) {
			Change = change;
			FileNode = fileNode;
		}
		public ChangeDescriptor Change { get; private set; }
		public SourceFile FileNode { get; private set; }
		public LanguageElement Scope { get; set; }
		public bool IsChecked { get; set; }
		/// <summary>The same file and the same scope.</summary>
		public bool IsEqualTo(ChangeDescriptorItem other) {
			if (other == null)
				return false;
			return FileNode == other.FileNode && Scope == other.Scope;
		}
	}
	public class CodeIssuesCheckedEventArgs : EventArgs {
		public CodeIssuesCheckedEventArgs(ChangeDescriptorItem changeItem, IEnumerable<CodeIssue> oldCodeIssues, IEnumerable<CodeIssue> newCodeIssues, bool wasAborted) {
			ChangeItem = changeItem;
			OldCodeIssues = oldCodeIssues;
			NewCodeIssues = newCodeIssues;
			WasAborted = wasAborted;
		}
		public ChangeDescriptorItem ChangeItem { get; private set; }
		public SourceFile FileNode { get { return ChangeItem == null ? null : ChangeItem.FileNode; } }
		public IEnumerable<CodeIssue> OldCodeIssues { get; private set; }
		public IEnumerable<CodeIssue> NewCodeIssues { get; private set; }
		public bool WasAborted { get; private set; }
	}
	public class ChangeCheckedEventArgs : EventArgs {
		public ChangeCheckedEventArgs(ChangeDescriptor change, IEnumerable<ChangeDescriptorItem> items) {
			Change = change;
			Items = items;
		}
		public ChangeDescriptor Change { get; private set; }
		public IEnumerable<ChangeDescriptorItem> Items { get; private set; }
	}
	/// <summary>Where code issues may be suppressed (a file, a member); the environment tells whether a provider is.</summary>
	public interface ISuppressionScope {
		IElement Element { get; }
	}
}
