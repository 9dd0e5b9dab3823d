// Missing own part: the small types the code view, its painter and the node previewer name.
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.UserControls {
	/// <summary>How a piece of code is drawn relative to the emphasised range.</summary>
	public enum CodeEmphasis {
		Normal,
		IncreaseEmphasis,
		DecreaseEmphasis
	}
	/// <summary>How a line stands to the emphasised ranges: outside all (LowContrast), partly inside (Mixed), or none set.</summary>
	public enum LineEmphasis {
		Normal,
		LowContrast,
		Mixed
	}
	/// <summary>The emphasis of the painted line's text from the given (1-based) column on.</summary>
	public delegate CodeEmphasis EmphasisCallback(int column);
	/// <summary>The pace of the code view's fade: its timer's interval.</summary>
	public enum AnimationSpeed {
		Fast,
		Slow
	}
	/// <summary>What the code view does when its text or emphasis changes: nothing, or fade from the old picture.</summary>
	public enum TextChangeEffect {
		None,
		Fade
	}
	/// <summary>A node of a tree that stands for code: the file, the range in it and the file's language.</summary>
	public interface INodeInfo {
		SourceFile File { get; }
		SourceRange Range { get; }
		string LanguageID { get; }
	}
	/// <summary>What the code view shows for a node: the code from a start line, the ranges to emphasise and the element it lies in.</summary>
	public class CodeViewPreviewInfo {
		public string PreviewCode { get; set; }
		public int CodePreviewStartLine { get; set; }
		public SourceRange EmphasisRange { get; set; }
		public SourceRange[] EmphasisRanges { get; set; }
		public IElement Parent { get; set; }
		public SourceRange RelativeToParentRange { get; set; }
	}
}
