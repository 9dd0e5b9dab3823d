// Stand-in for the element tree's region directives: the #region/#endregion (#Region/#End Region) pairs of a
// source file, read from the text the file was parsed from, as a tree under the file's RegionRootNode.
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A region of a file: from its #region line to the end of its #endregion token.</summary>
	public class RegionDirective : LanguageElement {
		public RegionDirective(string name, int startLine, int startOffset) : base(LanguageElementType.Region, name) {
			StartLine = startLine;
			StartOffset = startOffset;
		}
		public int StartLine { get; private set; }
		public int StartOffset { get; private set; }
		public int EndLine { get; private set; }
		/// <summary>The offset just past the end token.</summary>
		public int EndOffset { get; private set; }
		public int EndTokenLength { get; private set; }
		internal void Close(int endLine, int endOffset, int endTokenLength) {
			EndLine = endLine;
			EndOffset = endOffset;
			EndTokenLength = endTokenLength;
			SetRange(new SourceRange(StartLine, StartOffset, EndLine, EndOffset));
		}
	}

	public static class RegionDirectives {
		static readonly ConditionalWeakTable<SourceFile, Entry> _Roots = new ConditionalWeakTable<SourceFile, Entry>();
		class Entry {
			public string Code;
			public LanguageElement Root;
		}

		/// <summary>The regions of the text: each #region opens one inside the open one, each end token closes it.</summary>
		public static LanguageElement Read(string code) {
			LanguageElement root = new LanguageElement(LanguageElementType.Region, string.Empty);
			Stack<LanguageElement> open = new Stack<LanguageElement>();
			open.Push(root);
			string[] lines = (code ?? string.Empty).Replace("\r\n", "\n").Split('\n');
			for (int i = 0; i < lines.Length; i++) {
				string text = lines[i];
				string trimmed = text.TrimStart();
				int offset = text.Length - trimmed.Length + 1;
				if (trimmed.StartsWith("#region", StringComparison.OrdinalIgnoreCase)) {
					RegionDirective region = new RegionDirective(trimmed.Substring(7).Trim().Trim('"'), i + 1, offset);
					open.Peek().AddNode(region);
					open.Push(region);
					continue;
				}
				string token = trimmed.StartsWith("#endregion", StringComparison.OrdinalIgnoreCase) ? "#endregion"
					: trimmed.StartsWith("#End Region", StringComparison.OrdinalIgnoreCase) ? "#End Region" : null;
				if (token != null && open.Count > 1)
					((RegionDirective)open.Pop()).Close(i + 1, offset + token.Length, token.Length);
			}
			return root;
		}
		static void Collect(LanguageElement element, List<RegionDirective> result) {
			foreach (LanguageElement node in element.Nodes) {
				RegionDirective region = node as RegionDirective;
				if (region != null && region.EndLine > 0)
					result.Add(region);
				Collect(node, result);
			}
		}
		extension(SourceFile file) {
			/// <summary>The file's regions under one root, read from the text it was last parsed from.</summary>
			public LanguageElement RegionRootNode {
				get {
					Entry entry;
					if (!_Roots.TryGetValue(file, out entry) || !ReferenceEquals(entry.Code, file.SourceCode)) {
						_Roots.Remove(file);
						entry = new Entry { Code = file.SourceCode, Root = Read(file.SourceCode) };
						_Roots.Add(file, entry);
					}
					return entry.Root;
				}
			}
			/// <summary>Every closed region of the file, outer ones first.</summary>
			public IEnumerable<RegionDirective> AllRegions {
				get {
					List<RegionDirective> result = new List<RegionDirective>();
					Collect(file.RegionRootNode, result);
					return result;
				}
			}
		}
	}
}
