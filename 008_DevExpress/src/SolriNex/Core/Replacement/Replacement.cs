// The core's change model that DocChangeElement and FileChangeExecutor work with: document changes, their
// collections, file changes grouped by file, the reverse order edits are applied in, and the ranges that follow
// later edits (DocumentHistory, bound ranges).
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.SolriNex.Core.Replacement {
	/// <summary>What the changes of one apply share: the description of the undo step.</summary>
	public class DocChangeContext {
		public DocChangeContext() { }
		public DocChangeContext(string description) {
			Description = description;
		}
		public string Description { get; set; }
	}

	/// <summary>One change of a document; the edit points it made keep track of the text it touched.</summary>
	public abstract class Change {
		readonly ArrayList _EditPoints = new ArrayList();
		public abstract SourceRange GetChangeRange();
		public abstract void Execute(DocChangeContext context);
		public virtual void SavePushOptions() { }
		public virtual void MakeTotallyPushable() { }
		public virtual void RestoreDefaultPushOptions() { }
		public virtual void ClearLinks() { }
		public virtual void BindToCode() { }
		public ArrayList GetEditPoints() {
			return _EditPoints;
		}
		protected void AddEditPoint(ITextEditPoint point) {
			_EditPoints.Add(point);
		}
	}

	/// <summary>Replaces a range of a document (or of a file on disk) with a text.</summary>
	public class SetTextChange : Change {
		readonly TextDocument _Document;
		readonly string _FilePath;
		SourceRange _Range;
		readonly string _NewText;

		public SetTextChange(TextDocument document, SourceRange range, string newText) {
			_Document = document;
			_FilePath = document.FullName;
			_Range = range;
			_NewText = newText ?? string.Empty;
		}
		public SetTextChange(string filePath, SourceRange range, string newText) {
			_FilePath = filePath;
			_Range = range;
			_NewText = newText ?? string.Empty;
		}
		public SourceRange Range { get { return _Range; } }
		public string NewText { get { return _NewText; } }
		public string FilePath { get { return _FilePath; } }
		public override SourceRange GetChangeRange() {
			return _Range;
		}
		public override void Execute(DocChangeContext context) {
			ITextBuffer buffer = _Document != null ? _Document.TextBuffer : SolriNex.TextBuffers.Open(_FilePath);
			if (buffer == null)
				return;
			_Range = buffer.SetText(_Range, _NewText);
			AddEditPoint(buffer.NewEditPoint(_Range.Start.Line, _Range.Start.Offset));
			AddEditPoint(buffer.NewEditPoint(_Range.End.Line, _Range.End.Offset));
		}
		public void AddFileChanges(FileChangeCollection changes, DocChangeContext context) {
			changes.Add(new FileChange(_FilePath, _Range, _NewText));
		}
	}

	public class ChangeCollection : CollectionBase {
		public int Add(Change change) {
			return List.Add(change);
		}
		public Change this[int index] { get { return (Change)List[index]; } }
	}

	public interface IDocChangeElement {
		void AddChange(Change change);
		void ApplyChanges();
		void ApplyChanges(DocChangeContext context);
		TextDocument Document { get; }
		string DocumentFullName { get; }
	}
	public class IDocChangeElementCollection : CollectionBase {
		public int Add(IDocChangeElement element) {
			return List.Add(element);
		}
		public IDocChangeElement this[int index] { get { return (IDocChangeElement)List[index]; } }
	}

	/// <summary>Changes of several files, grouped by file: path → FileChangeCollection.</summary>
	internal class GroupedFileChanges {
		readonly Hashtable _Groups = new Hashtable(StringComparer.OrdinalIgnoreCase);
		public void AddRange(FileChangeCollection changes) {
			foreach (FileChange change in changes) {
				FileChangeCollection group = (FileChangeCollection)_Groups[change.File ?? string.Empty];
				if (group == null) {
					group = new FileChangeCollection();
					_Groups[change.File ?? string.Empty] = group;
				}
				group.Add(change);
			}
		}
		public Hashtable Groups { get { return _Groups; } }
	}

	/// <summary>Orders file changes from the end of the file to its start (later ranges first).</summary>
	internal class ReverseFileChangeSorter : IComparer {
		public int Compare(object x, object y) {
			FileChange first = (FileChange)x;
			FileChange second = (FileChange)y;
			int result = second.Range.Top.CompareTo(first.Range.Top);
			if (result == 0)
				result = second.Order.CompareTo(first.Order);
			return result;
		}
	}

	/// <summary>
	/// Moves ranges found before a set of edits so that they stand where the text is after them: an edit moves
	/// each range that starts after it by the lines and columns it added.
	/// </summary>
	internal class DocumentHistory {
		/// <summary>
		/// oldRanges are the replaced ranges (in the caller's order) and newRanges the ranges the texts took,
		/// each measured right after its own edit; edits were made from the end of the file to its start.
		/// </summary>
		public SourceRange[] UpdateRanges(SourceRange[] oldRanges, SourceRange[] newRanges) {
			if (oldRanges == null || newRanges == null || oldRanges.Length != newRanges.Length)
				return null;
			SourceRange[] result = (SourceRange[])newRanges.Clone();
			// The edits in the order they were made: from the end of the file to its start.
			int[] order = new int[oldRanges.Length];
			for (int i = 0; i < order.Length; i++)
				order[i] = i;
			Array.Sort(order, delegate(int x, int y) { return oldRanges[y].Top.CompareTo(oldRanges[x].Top); });
			for (int i = 0; i < result.Length; i++)
				foreach (int j in order) {
					if (j == i || !(oldRanges[j].Bottom <= oldRanges[i].Top) || oldRanges[j] == oldRanges[i])
						continue;
					result[i] = Shift(result[i], oldRanges[j], newRanges[j]);
				}
			return result;
		}
		static SourceRange Shift(SourceRange range, SourceRange oldRange, SourceRange newRange) {
			return new SourceRange(Shift(range.Start, oldRange, newRange), Shift(range.End, oldRange, newRange));
		}
		static SourcePoint Shift(SourcePoint point, SourceRange oldRange, SourceRange newRange) {
			SourcePoint oldEnd = oldRange.Bottom;
			SourcePoint newEnd = newRange.Bottom;
			if (point.Line == oldEnd.Line)
				return new SourcePoint(newEnd.Line, point.Offset + newEnd.Offset - oldEnd.Offset);
			return new SourcePoint(point.Line + newEnd.Line - oldEnd.Line, point.Offset);
		}
	}

	/// <summary>Ranges to format and to link after a multi-file change, each bound to its buffer.</summary>
	internal class FileBindedRangesCollection {
		readonly List<KeyValuePair<string, BindedRange>> _FormatRanges = new List<KeyValuePair<string, BindedRange>>();
		readonly List<KeyValuePair<string, BindedRange>> _LinkRanges = new List<KeyValuePair<string, BindedRange>>();

		static BindedRange Bind(string file, SourceRange range) {
			ITextBuffer buffer = SolriNex.TextBuffers.Open(file);
			return buffer == null ? null : new BindedRange(buffer, range);
		}
		public void AddFormatRange(string file, SourceRange range) {
			BindedRange binded = Bind(file, range);
			if (binded != null)
				_FormatRanges.Add(new KeyValuePair<string, BindedRange>(file, binded));
		}
		public void AddLinkRange(string file, SourceRange range) {
			BindedRange binded = Bind(file, range);
			if (binded != null)
				_LinkRanges.Add(new KeyValuePair<string, BindedRange>(file, binded));
		}
		public void Format() {
			foreach (KeyValuePair<string, BindedRange> item in _FormatRanges) {
				TextDocument document = SolriNex.Documents.GetTextDocument(item.Key);
				if (document != null)
					document.Format(item.Value.Range);
			}
		}
		/// <summary>Links the link ranges of each file, so that typing in one changes the others.</summary>
		public void AddMultiLinks() {
			foreach (KeyValuePair<string, BindedRange> item in _LinkRanges) {
				TextDocument document = SolriNex.Documents.GetTextDocument(item.Key);
				if (document != null)
					SolriNex.LinkedIdentifiers.GetStorage(document).NewList().Add(item.Value.Range);
			}
		}
		public FileSourceRangeCollection ToFileSourceRangeCollection() {
			FileSourceRangeCollection result = new FileSourceRangeCollection();
			foreach (KeyValuePair<string, BindedRange> item in _FormatRanges) {
				SolutionElement solution = SolriNex.Source.ActiveSolution;
				SourceFile file = solution == null ? null : solution.FindSourceFile(item.Key);
				result.Add(new FileSourceRange(file ?? new SourceFile(item.Key), item.Value.Range));
			}
			return result;
		}
	}
}
