/*
 * Describes one text replacement in a file: the file path, the source range to replace and the new
 * text. A single-point range means an insertion. Order and Data are free slots, and
 * FileChangeExecutor writes Order.
 */
#region Using Directives

using System;
using System.ComponentModel;
using DevExpress.SolriNex.StructuralParser;

#endregion

namespace DevExpress.SolriNex.Core.Replacement
{
	public class FileChange
	{
		private string _Path;
		private SourceRange _Range;
		private string _Text;
		private int _Order;
		private object _Data;

		public FileChange() : this(String.Empty, SourceRange.Empty, String.Empty) { }

		/// <summary>
		/// Builds the zero-length range (point, point), so the change inserts Text at that
		/// position.
		/// </summary>
		public FileChange(string path, SourcePoint point, string text) : this(path, new SourceRange(point, point), text) { }

		public FileChange(string path, SourceRange range, string text)
		{
			_Path = path;
			_Range = range;
			_Text = text;
		}

		/// <summary>
		/// Path and File read and write the same field.
		/// </summary>
		[ EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use File instead.")]
		public string Path
		{
			get { return _Path; }
			set { _Path = value; }
		}

		public string File
		{
			get { return _Path; }
			set { _Path = value; }
		}

		public SourceRange Range
		{
			get { return _Range; }
			set { _Range = value; }
		}

		public string Text
		{
			get { return _Text; }
			set { _Text = value; }
		}

		/// <summary>
		/// FileChangeExecutor writes each change's index in the caller's list here before it
		/// re-sorts the changes.
		/// </summary>
		public int Order
		{
			get { return _Order; }
			set { _Order = value; }
		}

		public object Data
		{
			get { return _Data; }
			set { _Data = value; }
		}
	}
}
