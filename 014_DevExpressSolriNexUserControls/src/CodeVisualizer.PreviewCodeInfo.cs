// Missing own part: the other half of CodeVisualizer, which works out what the code view shows for a node.
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.SolriNex.UserControls {
	public partial class CodeVisualizer {
		/// <summary>
		/// The code of the member or type the node lies in (its whole range, header included), with the node's range
		/// emphasised (the element's name when UseNameRangeForEmphasis is set and the node is an element's declaration),
		/// and that member or type as the parent; the node's own lines when it lies in no member or type.
		/// </summary>
		public CodeViewPreviewInfo GetPreviewCodeInfo(INodeInfo nodeInfo) {
			if (nodeInfo == null || nodeInfo.File == null)
				return null;
			LanguageElement element = nodeInfo.File.GetNodeAt(nodeInfo.Range.Start);
			IElement parent = GetEnclosingElement(element);
			if (parent == null)
				return GetPreviewCodeInfoFromRange(nodeInfo);
			SourceRange parentRange = GetTextRange(parent, true);
			SourceRange emphasisRange = nodeInfo.Range;
			if (_UseNameRangeForEmphasis && element != null && element.Range == nodeInfo.Range && !element.NameRange.IsEmpty)
				emphasisRange = element.NameRange;
			int startLine = parentRange.Start.Line;
			int endLine = parentRange.End.Line;
			if (nodeInfo.Range.End.Line > endLine)
				endLine = nodeInfo.Range.End.Line;
			CodeViewPreviewInfo info = new CodeViewPreviewInfo {
				PreviewCode = GetPreviewCode(GetLineReader(nodeInfo.File), startLine, endLine),
				CodePreviewStartLine = startLine,
				EmphasisRange = emphasisRange,
				Parent = parent,
				RelativeToParentRange = nodeInfo.Range.ExtractFromDocument(parentRange.Start)
			};
			return info;
		}
		/// <summary>The nearest member or type that holds the element (the element itself when it is one).</summary>
		static IElement GetEnclosingElement(LanguageElement element) {
			for (LanguageElement current = element; current != null; current = current.Parent as LanguageElement)
				if (current is Member || current is TypeDeclaration)
					return current;
			return null;
		}
	}
}
