// Stand-in for the element tree's members that the user controls (014) call and the tree's files lack: the block
// kinds of an element's range, an element's image in the shared images, and ranges made relative to a point
// (C# 14 extension members, so that the tree's own classes stay as they are).
using System;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Which part of an element's block a range covers.</summary>
	public enum BlockElements {
		AllBlocks,
		HeaderBlock
	}
	public static class UserControlsMembers {
		static readonly string[] _ElementTypeNames = Enum.GetNames(typeof(LanguageElementType));
		extension(IElement element) {
			/// <summary>The element's image among the shared 16x16 images (one an element type, in the enum's order); -1 for none.</summary>
			public int ImageIndex { get { return Array.IndexOf(_ElementTypeNames, element.ElementType.ToString()); } }
		}
		extension(LanguageElement element) {
			/// <summary>The element's range: the tree keeps no separate header, so the header block is the whole block.</summary>
			public SourceRange GetFullBlockRange(BlockElements blocks) { return element.GetFullBlockRange(); }
		}
		extension(SourceRange range) {
			/// <summary>The range as seen from a document that starts at the point: its line is line 1 and its offset offset 1.</summary>
			public SourceRange ExtractFromDocument(SourcePoint start) {
				return new SourceRange(Relative(range.Start, start), Relative(range.End, start));
			}
		}
		static SourcePoint Relative(SourcePoint point, SourcePoint start) {
			int line = point.Line - start.Line + 1;
			int offset = point.Line == start.Line ? point.Offset - start.Offset + 1 : point.Offset;
			return new SourcePoint(line, offset);
		}
	}
}
