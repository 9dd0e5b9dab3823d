/*
 * Typed list of FileChange items that can be cloned, sorted, reduced to their ranges, or built
 * from one text spread over several ranges. Apply passes the whole set to
 * FileChangeExecutor.ApplyChanges, which uses its undo-enabled default.
 */
#region Using Directives

using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.SolriNex.StructuralParser;

#endregion

namespace DevExpress.SolriNex.Core.Replacement
{
	
	public class FileChangeCollection : CollectionBase
	{

		[ EditorBrowsable(EditorBrowsableState.Never )]
		public void Apply()
		{
			FileChangeExecutor.ApplyChanges(this);
		}

		public int Add(FileChange fileChange)
		{
			return List.Add(fileChange);
		}

		public void AddRange(FileChangeCollection changes)
		{
			// Uses InnerList directly, so CollectionBase's insert hooks do not run.
			InnerList.AddRange(changes);
		}

		public int IndexOf(FileChange fileChange)
		{
			return List.IndexOf(fileChange);
		}

		public void Insert(int index, FileChange fileChange)
		{
			List.Insert(index, fileChange);
		}

		public void Remove(FileChange fileChange)
		{
			List.Remove(fileChange);
		}

		public bool Contains(FileChange fileChange)
		{
			return List.Contains(fileChange);
		}

		/// <summary>
		/// Returns the ranges in list order, one per change, as a new array built on each call.
		/// </summary>
		public SourceRange[] GetRanges()
		{
			ArrayList ranges = new ArrayList();
			foreach(FileChange change in this)
			{
				ranges.Add(change.Range);
			}
			return (SourceRange[])ranges.ToArray(typeof(SourceRange));
		}

		/// <summary>
		/// Shallow copy: the new list holds the same FileChange objects, so editing a Range through
		/// the clone also changes the original.
		/// </summary>
		public FileChangeCollection Clone()
		{
			FileChangeCollection coll = new FileChangeCollection();
			coll.AddRange(this);
			return coll;
		}

		public void Sort(IComparer comparer)
		{
			InnerList.Sort(comparer);
		}

		/// <summary>
		/// Creates one change per range, all with the same file name and text; a null file node or
		/// null range array gives an empty collection.
		/// </summary>
		public static FileChangeCollection CreateInstance(SourceFile fileNode, SourceRange[] ranges, string text)
		{
			FileChangeCollection result = new FileChangeCollection();
			if(fileNode == null || ranges == null)
				return result;
			foreach(SourceRange range in ranges)
			{
				FileChange fileChange = new FileChange(fileNode.Name, range, text);
				result.Add(fileChange);
			}
			return result;
		}


		public FileChange this[int index]
		{
			get { return (FileChange)List[index]; }
			set { List[index] = value; }
		}

		/// <summary>
		/// Built anew by GetRanges on every read.
		/// </summary>
		public SourceRange[] Ranges
		{
			get { return this.GetRanges(); }
		}
	}
}
