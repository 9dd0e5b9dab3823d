// Stand-in for the element tree's members that the add-in's core (008) calls and the tree's files lack: range
// collections, data kept on a source file, and element properties worked out from the tree (C# 14 extension
// members, so that the tree's own classes stay as they are; a member the tree gains later takes precedence).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.CompilerServices;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A list of ranges of one file.</summary>
	public class SourceRangeCollection : List<SourceRange> {
		public SourceRangeCollection() { }
		/// <summary>The ranges given; none for null (the preview painter starts one so).</summary>
		public SourceRangeCollection(IEnumerable<SourceRange> ranges) {
			if (ranges != null)
				AddRange(ranges);
		}
	}

	/// <summary>A list of ranges, each with its file.</summary>
	public class FileSourceRangeCollection : CollectionBase {
		public int Add(FileSourceRange range) {
			return List.Add(range);
		}
		public void AddRange(ICollection ranges) {
			foreach (object range in ranges)
				if (range is FileSourceRange)
					List.Add(range);
		}
		public void AddRange(FileSourceRangeCollection ranges) {
			AddRange((ICollection)ranges);
		}
		public FileSourceRange this[int index] { get { return (FileSourceRange)List[index]; } }
		public SourceRange[] Ranges {
			get {
				SourceRange[] result = new SourceRange[Count];
				for (int i = 0; i < Count; i++)
					result[i] = this[i].Range;
				return result;
			}
		}
		/// <summary>The ranges each range holds in its Data (ranges in the same file), as ranges of their own.</summary>
		public FileSourceRangeCollection GetRangesFromData() {
			FileSourceRangeCollection result = new FileSourceRangeCollection();
			foreach (FileSourceRange range in this) {
				SourceRange[] ranges = range.Data as SourceRange[];
				if (ranges != null)
					foreach (SourceRange dataRange in ranges)
						result.Add(new FileSourceRange(range.File, dataRange));
			}
			return result;
		}
	}

	/// <summary>An accessor of an event (add, remove, raise).</summary>
	[Serializable]
	public class Accessor : Method {
	}

	public static class CoreMembers {
		static readonly ConditionalWeakTable<SourceFile, Dictionary<string, object>> _FileData = new ConditionalWeakTable<SourceFile, Dictionary<string, object>>();

		/// <summary>Data that services keep on a parsed file, by key (for as long as the file lives).</summary>
		extension(SourceFile file) {
			public bool HasData(string key) {
				Dictionary<string, object> data;
				return _FileData.TryGetValue(file, out data) && data.ContainsKey(key);
			}
			public T GetData<T>(string key) {
				Dictionary<string, object> data;
				object value;
				if (_FileData.TryGetValue(file, out data) && data.TryGetValue(key, out value) && value is T)
					return (T)value;
				return default(T);
			}
			public void SetData<T>(string key, T value) {
				Dictionary<string, object> data = _FileData.GetOrCreateValue(file);
				if (value == null)
					data.Remove(key);
				else
					data[key] = value;
			}
		}

		extension(SourceRange[] ranges) {
			public int Count { get { return ranges == null ? 0 : ranges.Length; } }
		}

		extension(SourcePoint point) {
			public SourcePoint Clone() {
				return new SourcePoint(point.Line, point.Offset);
			}
		}

		/// <summary>A range measured inside an inserted text, moved to where the text starts in the document.</summary>
		extension(SourceRange range) {
			public SourceRange RestoreToDocument(SourcePoint start) {
				return new SourceRange(Restore(range.Start, start), Restore(range.End, start));
			}
		}
		static SourcePoint Restore(SourcePoint point, SourcePoint start) {
			if (point.Line == 1)
				return new SourcePoint(start.Line, start.Offset + point.Offset - 1);
			return new SourcePoint(start.Line + point.Line - 1, point.Offset);
		}

		extension(DevExpress.SolriNex.Text.TagText tag) {
			public int StartIndex { get { return tag.Start; } }
			public int EndIndex { get { return tag.Start + (tag.Text == null ? 0 : tag.Text.Length); } }
		}

		extension(LanguageElement element) {
			public LanguageElement GetChildAt(SourcePoint point) {
				return element.GetChildAt(point.Line, point.Offset);
			}
			public Property GetParentProperty() {
				return element.GetParent(LanguageElementType.Property) as Property;
			}
			public Accessor GetParentEventAccessor() {
				for (IElement parent = element.Parent; parent != null; parent = parent.Parent)
					if (parent is Accessor)
						return (Accessor)parent;
				return null;
			}
		}

		/// <summary>The version mark at the head of a cache file: a file of another version is read as empty.</summary>
		extension(CacheUtils) {
			public static int CacheVersion { get { return 1; } }
			public static void WriteCacheVersion(System.IO.Stream stream) {
				new System.IO.BinaryWriter(stream).Write(CacheUtils.CacheVersion);
			}
			public static bool CheckVersion(System.IO.Stream stream) {
				try {
					return new System.IO.BinaryReader(stream).ReadInt32() == CacheUtils.CacheVersion;
				}
				catch (System.IO.EndOfStreamException) {
					return false;
				}
			}
		}

		extension(IElement element) {
			public bool IsMember { get { return ElementFilters.IsMember(element); } }
			public bool IsTypeDeclaration { get { return element is ITypeElement; } }
		}

		extension(EnvDTEUtils) {
			/// <summary>A project the solution can use: it has a file of its own (not a solution folder or a misc-files project).</summary>
			public static bool IsValidProject(EnvDTE.Project project) {
				if (project == null)
					return false;
				try {
					return project.Kind != "{66A26720-8FB5-11D2-AA7E-00C04F688DDE}" && !string.IsNullOrEmpty(project.FullName);
				}
				catch (Exception) {
					return false;
				}
			}
		}
	}
}
