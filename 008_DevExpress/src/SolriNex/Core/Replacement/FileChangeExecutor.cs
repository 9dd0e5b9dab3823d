/*
 * Applies FileChange edits to text buffers. The public ApplyChanges groups changes by file and can
 * wrap all files in one multi-file compound undo action. For each file, ChangeTextBuffer works on
 * a copy: it stamps each change's original index into Order and re-sorts the copy with
 * ReverseFileChangeSorter. It then applies the copy entry by entry through a FileChangeProcessor
 * and, after each edit, shifts the end of any later enclosing range. A hashtable keyed by the
 * caller's change objects maps each one to its resulting FileSourceRange, so results come back in
 * the caller's order. BindedRange keeps a range attached to buffer edit points.
 */
#region Using Directives

using System;
using System.Collections;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

#endregion

namespace DevExpress.SolriNex.Core.Replacement
{
	
	internal sealed class FileChangeExecutor
	{
		/// <summary>
		/// Reuses the buffer already open for the path and opens one only when none is found.
		/// </summary>
		private static ITextBuffer GetTextBuffer(string path)
		{
			ITextBuffer buffer;
			buffer = SolriNex.TextBuffers[path];
			if(buffer != null)
				return buffer;
			return SolriNex.TextBuffers.Open(path);
		}

		/// <summary>
		/// Returns null when there is no processor or no buffer; otherwise the processor performs
		/// the edit, given the buffer and the SourceFile found in the active solution, which is
		/// null if there is none.
		/// </summary>
		private static FileSourceRange ChangeTextBuffer(string path, FileChange change, FileChangeProcessor processor)
		{
			if(processor == null)
				return null;
			ITextBuffer buffer;
			buffer = FileChangeExecutor.GetTextBuffer(path);
			if(buffer == null)
				return null;
			SourceFile file;
			file = FileChangeExecutor.GetFileNode(change.File);
			return processor.ChangeTextBuffer(buffer, file, change);
		}

		private static SourceFile GetFileNode(string path)
		{
			SolutionElement solution;
			solution = SolriNex.Source.ActiveSolution;
			if(solution == null)
				return null;
			return solution.FindSourceFile(path);
		}

		/// <summary>
		/// oldRanges and ranges are aligned by index, both in the caller's order, and whatever
		/// DocumentHistory returns is written back entry by entry.
		/// </summary>
		private static void UpdateRanges(FileSourceRangeCollection ranges, SourceRange[] oldRanges)
		{
			DocumentHistory history;
			history = new DocumentHistory();
			SourceRange[] changedRanges;
			changedRanges = history.UpdateRanges(oldRanges, ranges.Ranges);
			if(changedRanges == null)
				return;
			for(int i = 0; i < changedRanges.Length; i++)
			{
				ranges[i].Range = changedRanges[i];
			}
		}

		/// <summary>
		/// Hashtable.Add throws ArgumentException on a duplicate key, so a collection holding the
		/// same FileChange instance twice fails here.
		/// </summary>
		private static Hashtable HashElements(ICollection coll)
		{
			Hashtable table = new Hashtable();
			if(coll == null)
				return table;
			int count;
			count = coll.Count;
			foreach(object val in coll)
			{
				table.Add(val, null);
			}
			return table;
		}

		/// <summary>
		/// Values come out in the order of keys, not the table's internal order.
		/// </summary>
		private static ArrayList GetHashValues(Hashtable table, ICollection keys)
		{
			ArrayList values = new ArrayList();
			foreach(object key in keys)
			{
				if(table.ContainsKey(key))
					values.Add(table[key]);
			}
			return values;
		}

		private static ArrayList GetHashKeys(Hashtable table, ICollection keys)
		{
			ArrayList values = new ArrayList();
			foreach(object key in keys)
			{
				if(table.ContainsKey(key))
					values.Add(key);
			}
			return values;
		}

		private static void AfterTextBufferChanged(FileSourceRangeCollection ranges, FileChangeProcessor processor)
		{
			if(ranges == null)
				return;
			int count;
			count = ranges.Count;
			for(int i = 0; i < count; i++)
			{
				processor.AfterTextBufferChanged(ranges[i]);
			}
		}

		/// <summary>
		/// Index i is taken before sorting, so after the sort each Order still gives the change's
		/// position in the caller's list.
		/// </summary>
		private static void MarkOrder(FileChangeCollection changes)
		{
			if(changes == null)
				return;
			int count;
			count = changes.Count;
			for(int i = 0; i < count; i++)
			{
				changes[i].Order = i;
			}
		}

		/// <summary>
		/// Reads each change's current Range, which may already be shifted by UpdateDependentRange
		/// during the edit loop.
		/// </summary>
		private static SourceRange[] GetChangedRanges(Hashtable table, FileChangeCollection changes)
		{
			ArrayList keys = FileChangeExecutor.GetHashKeys(table, changes);
			if(keys == null)
				return new SourceRange[0];
			SourceRange[] ranges = new SourceRange[keys.Count];
			for(int i = 0; i < keys.Count; i++)
			{
				FileChange change = keys[i] as FileChange;
				if(change != null)
					ranges[i] = change.Range;
			}
			return ranges;
		}

		private static FileSourceRangeCollection GetChanges(Hashtable table, FileChangeCollection changes)
		{
			FileSourceRangeCollection result = new FileSourceRangeCollection();
			ArrayList changed;
			changed = FileChangeExecutor.GetHashValues(table, changes);
			if(changed == null)
				return result;

			result.AddRange(changed);
			return result;
		}

		/// <summary>
		/// A null or empty path, or a null collection, gives an empty result and leaves the buffer
		/// untouched.
		/// </summary>
		private static FileSourceRangeCollection ChangeTextBuffer(string path, FileChangeCollection changes, FileChangeProcessor processor)
		{
			FileSourceRangeCollection result = new FileSourceRangeCollection();

			if((path == null) || (path.Length == 0) || (changes == null))
				return result;

			Hashtable table;
			// Keys are the caller's FileChange objects; the clone shares them, so entries can
			// later be set through editChanges.
			table = FileChangeExecutor.HashElements(changes);
			FileChangeCollection editChanges;
			editChanges = changes.Clone();
			FileChangeExecutor.MarkOrder(editChanges);
			editChanges.Sort(new ReverseFileChangeSorter());
			int count;
			count = editChanges.Count;
			for(int i = 0;i < count; i++)
			{
				FileSourceRange fileRange;
				fileRange = FileChangeExecutor.ChangeTextBuffer(path, editChanges[i], processor);
				// Runs before the null check, but UpdateDependentRanges itself returns early when
				// no resulting range exists.
				FileChangeExecutor.UpdateDependentRanges(editChanges[i], fileRange, editChanges, i);
				if(fileRange != null)
				{
					result.Add(fileRange);
					table[editChanges[i]] = fileRange;
				}
			}
			// From here on everything follows the caller's original order, not the sorted order.
			SourceRange[] oldRanges;
			oldRanges = FileChangeExecutor.GetChangedRanges(table, changes);
			FileSourceRangeCollection changedRanges;
			changedRanges = FileChangeExecutor.GetChanges(table, changes);
			FileChangeExecutor.UpdateRanges(changedRanges, oldRanges);
			FileChangeExecutor.AfterTextBufferChanged(changedRanges, processor);
			return changedRanges;
		}

		/// <summary>
		/// Only changes after changeIndex in the sorted list are adjusted, and only those whose
		/// range contains the edited range. Changes sharing the same range object or equal range
		/// are skipped, as is the whole step when the edit left the range unchanged.
		/// </summary>
		private static void UpdateDependentRanges(FileChange fileChange, FileSourceRange fileSourceRange, FileChangeCollection changes, int changeIndex)
		{
			if(fileChange == null || fileChange.Range == null)
				return;
			if(fileSourceRange == null || fileSourceRange.Range == null)
				return;
			if(changes == null || changes.Count == 0)
				return;
			if (fileChange.Range == fileSourceRange.Range)
				return;
			
			for(int i = changeIndex + 1; i < changes.Count; i++)
			{
				FileChange change;
				change = changes[i];
				if(change == null || change.Range == null)
					continue;
				if(change == fileChange || change.Range == fileChange.Range)
					continue;

				if(change.Range.Contains(fileChange.Range))
				{
					FileChangeExecutor.UpdateDependentRange(fileChange.Range, fileSourceRange.Range, change);
				}
			}
		}

		/// <summary>
		/// Only the end point moves. Example: enclosing (2,0)-(2,20) holds an edit whose end goes
		/// from (2,10) to (2,14); columnOffset is 4 and the new range is (2,0)-(2,24). The column
		/// shift applies only when the enclosing range sits on one line.
		/// </summary>
		private static void UpdateDependentRange(SourceRange oldRange, SourceRange newRange, FileChange change)
		{
			int lineOffset = 0;
			int columnOffset = 0;
			if(oldRange.End.Line != newRange.End.Line)
				lineOffset = newRange.End.Line - oldRange.End.Line;
			if((oldRange.End.Offset != newRange.End.Offset) && (change.Range.Start.Line == change.Range.End.Line))
				columnOffset = newRange.End.Offset - oldRange.End.Offset;
			if((lineOffset != 0) || (columnOffset != 0))
				change.Range = new SourceRange(change.Range.Start.Clone(), new SourcePoint(change.Range.End.Line + lineOffset, change.Range.End.Offset + columnOffset));
		}

		/// <summary>
		/// Uses DefaultFileChangeProcessor; a null or empty collection returns null rather than an
		/// empty result.
		/// </summary>
		public static FileSourceRangeCollection ChangeFile(string path, FileChangeCollection changes)
		{
			return FileChangeExecutor.ChangeFile(path, changes, new DefaultFileChangeProcessor());
		}

		public static FileSourceRangeCollection ChangeFile(string path, FileChangeCollection changes, FileChangeProcessor processor)
		{
			if((changes == null) || (changes.Count == 0))
				return null;
			return FileChangeExecutor.ChangeTextBuffer(path, changes, processor);
		}

		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes)
		{
			return FileChangeExecutor.ApplyChanges(changes, true);
		}

		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes, bool withUndo)
		{
			return FileChangeExecutor.ApplyChanges(changes, withUndo, new DefaultFileChangeProcessor());
		}

		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes, bool withUndo, FileChangeProcessor processor)
		{
			return FileChangeExecutor.ApplyChanges(changes, "Multi file change", withUndo, processor);
		}

		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes, string description, bool withUndo)
		{
			return FileChangeExecutor.ApplyChanges(changes, description, withUndo, new DefaultFileChangeProcessor());
		}

		/// <summary>
		/// A null collection gives an empty result. Each file group goes to ChangeFile, and
		/// non-null results are appended in the table's enumeration order.
		/// </summary>
		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes, string description, bool withUndo, FileChangeProcessor processor)
		{
			FileSourceRangeCollection ranges = new FileSourceRangeCollection();

			if(changes == null)
				return ranges;

			GroupedFileChanges sorter;
			sorter = new GroupedFileChanges();
			sorter.AddRange(changes);
			ICompoundAction action;
			action = null;
			// With undo, every file's edits share one compound action, and the finally clause
			// closes it even if a file fails.
			if(withUndo == true)
				action = SolriNex.TextBuffers.NewMultiFileCompoundAction(description);
			try
			{
				Hashtable table;
				table = sorter.Groups;
				foreach(DictionaryEntry item in table)
				{
					FileSourceRangeCollection changedRanges;
					changedRanges = FileChangeExecutor.ChangeFile(item.Key as string, item.Value as FileChangeCollection, processor);
					if(changedRanges != null)
						ranges.AddRange(changedRanges);
				}
			}
			finally
			{
				if(withUndo == true)
					action.Close();
			}
			return ranges;

		}

		/// <summary>
		/// Applies with undo, then registers every changed range for formatting and every range
		/// returned by GetRangesFromData for linking. The two flags run those steps, and the result
		/// comes from the combined range set.
		/// </summary>
		public static FileSourceRangeCollection ApplyChanges(FileChangeCollection changes, bool withFormat, bool withMultiLinks)
		{
			FileBindedRangesCollection ranges;
			ranges = new FileBindedRangesCollection();
			FileSourceRangeCollection changedRanges;
			changedRanges = FileChangeExecutor.ApplyChanges(changes);
			foreach(FileSourceRange range in changedRanges)
			{
				ranges.AddFormatRange(range.File.Name, range.Range);
			}
			FileSourceRangeCollection linkedRanges;
			linkedRanges = changedRanges.GetRangesFromData();
			foreach(FileSourceRange range in linkedRanges)
			{
				ranges.AddLinkRange(range.File.Name, range.Range);
			}
			if(withFormat == true)
				ranges.Format();
			if(withMultiLinks == true)
				ranges.AddMultiLinks();
			return ranges.ToFileSourceRangeCollection();
		}
	}

	/// <summary>
	/// Pins a range to a buffer with two edit points created at its start and end when it is
	/// constructed.
	/// </summary>
	public class BindedRange
	{
		private ITextEditPoint _Start;
		private ITextEditPoint _End;
		private SourceRange _Range = SourceRange.Empty;

		public BindedRange(ITextBuffer buffer, SourceRange range)
		{
			_Start = buffer.NewEditPoint(range.Start.Line, range.Start.Offset);
			_End = buffer.NewEditPoint(range.End.Line, range.End.Offset);
		}

		/// <summary>
		/// Rebuilds the cached SourceRange only when it differs from the edit points' current
		/// positions, so Range always reports where the points are now.
		/// </summary>
		private void ValidateRange()
		{
			if(_Range.Start.Line != _Start.Line || _Range.Start.Offset != _Start.Offset ||
				_Range.End.Line != _End.Line || _Range.End.Offset != _End.Offset)
				_Range = new SourceRange(_Start.SourcePoint, _End.SourcePoint);
		}

		public SourceRange Range
		{
			get
			{
				this.ValidateRange();
				return _Range;
			}
		}
	}
}
