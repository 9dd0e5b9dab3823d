// The facade's services of the editor's adornments: the drawing back-end's engines (adornments, margins), the
// decorators' creators and the decorate events, the issues in a view, the text views, the walk over the nodes a
// view shows, and the regions of the source.
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Margins;

namespace DevExpress.SolriNex.Core {
	public static partial class SolriNex {
		static readonly TextViewServices _TextViews = new TextViewServices();
		static readonly AdornmentServices _Adornments = new AdornmentServices();
		static readonly MarginServices _Margins = new MarginServices();
		static readonly IssuesServices _Issues = new IssuesServices();
		public static TextViewServices TextViews { get { return _TextViews; } }
		public static AdornmentServices Adornments { get { return _Adornments; } }
		public static MarginServices Margins { get { return _Margins; } }
		public static IssuesServices Issues { get { return _Issues; } }
	}

	/// <summary>The adornments' engine of the drawing back-end, and what decorates a document.</summary>
	public class AdornmentServices {
		readonly List<AdornmentDecoratorCreator> _Creators = new List<AdornmentDecoratorCreator>();
		IAdornmentsEngine _Engine;
		/// <summary>Set by the drawing back-end as it starts; the documents' decorators are made anew for it.</summary>
		public IAdornmentsEngine Engine {
			get { return _Engine; }
			set {
				if (_Engine == value)
					return;
				_Engine = value;
				if (value == null)
					_Creators.Clear();
				foreach (TextDocument document in SolriNex.Documents.AllTextDocuments)
					document.AdornmentsHost.Clear();
			}
		}
		public BindingManager BindingManager { get { return _Engine == null ? null : _Engine.BindingManager; } }
		public AdornmentFactory AdornmentFactory { get { return _Engine == null ? null : _Engine.AdornmentFactory; } }
		public void RegisterAdornmentDecoratorCreator(AdornmentDecoratorCreator creator) {
			if (creator != null)
				_Creators.Add(creator);
		}
		internal IEnumerable<AdornmentDecoratorCreator> DecoratorCreators { get { return _Creators.ToArray(); } }
		/// <summary>The adornments plug-ins give for the element (DecorateLanguageElement); null when none.</summary>
		public AdornmentSet DecorateLanguageElement(TextDocument document, LanguageElement element) {
			DecorateLanguageElementEventArgs ea = new DecorateLanguageElementEventArgs(document, element);
			EventNexus.OnDecorateLanguageElement(ea);
			return ea.Adornments.Count == 0 ? null : ea.Adornments;
		}
		public AdornmentSet DecorateCodeIssue(TextDocument document, CodeIssue issue) {
			DecorateCodeIssueEventArgs ea = new DecorateCodeIssueEventArgs(document, issue);
			EventNexus.OnDecorateCodeIssue(ea);
			return ea.Adornments;
		}
		public AdornmentSet DecorateEditor(TextDocument document) {
			DecorateEditorEventArgs ea = new DecorateEditorEventArgs(document);
			EventNexus.OnDecorateEditor(ea);
			return ea.Adornments;
		}
	}

	/// <summary>The margins beside the views' text: the back-end's engine and the margins it added to each view.</summary>
	public class MarginServices {
		readonly Dictionary<TextView, List<IComplexMarginPart>> _Margins = new Dictionary<TextView, List<IComplexMarginPart>>();
		public IMarginsEngine Engine { get; set; }
		public void RegisterMargin(TextView view, IComplexMarginPart margin) {
			List<IComplexMarginPart> margins;
			if (!_Margins.TryGetValue(view, out margins))
				_Margins[view] = margins = new List<IComplexMarginPart>();
			if (!margins.Contains(margin))
				margins.Add(margin);
		}
	}

	/// <summary>The code issues the providers find in a document.</summary>
	public class IssuesServices {
		/// <summary>The issues of the view's document, from every issue provider, on the lines the view shows.</summary>
		public CodeIssue[] GetIssuesInView(TextView view) {
			List<CodeIssue> result = new List<CodeIssue>();
			if (view == null || view.TextDocument == null)
				return result.ToArray();
			IElement file = view.TextDocument.FileNode;
			if (file == null)
				return result.ToArray();
			int top = view.TopLine;
			int bottom = view.BottomLine;
			foreach (PlugInExtension extension in SolriNex.PlugInExtensions[CodeIssueProvider.STR_Category]) {
				CodeIssueProvider provider = extension as CodeIssueProvider;
				if (provider == null)
					continue;
				CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(provider, file);
				provider.RaiseCheckCodeIssues(ea);
				foreach (CodeIssue issue in ea.Issues)
					if (issue.Range.End.Line >= top && issue.Range.Start.Line <= bottom)
						result.Add(issue);
			}
			return result.ToArray();
		}
	}

	public static partial class EventNexus {
		public static event EditorPaintEventHandler EditorPaint { add { AddHandler(SolriNexEventKey.EditorPaint, value); } remove { RemoveHandler(SolriNexEventKey.EditorPaint, value); } }
		public static event EditorPaintEventHandler EditorPaintBackground { add { AddHandler(SolriNexEventKey.EditorPaintBackground, value); } remove { RemoveHandler(SolriNexEventKey.EditorPaintBackground, value); } }
		public static void OnEditorPaint(EditorPaintEventArgs ea) { FireHandler(SolriNexEventKey.EditorPaint, ea); }
		public static void OnEditorPaintBackground(EditorPaintEventArgs ea) { FireHandler(SolriNexEventKey.EditorPaintBackground, ea); }
		public static void OnVsTextEditPaneCreate(DevExpress.SolriNex.Win32.HWND handle) { OnVsTextEditPaneCreate(handle.Handle); }
		public static void OnVsTextEditPaneBeforeDestroy(DevExpress.SolriNex.Win32.HWND handle) { OnVsTextEditPaneBeforeDestroy(handle.Handle); }
		public static void OnVsTextEditPaneDestroy(DevExpress.SolriNex.Win32.HWND handle) { OnVsTextEditPaneDestroy(handle.Handle); }
	}

	public partial class DocumentServices {
		/// <summary>Set by the drawing back-end: which ranges of a view its editor shows collapsed.</summary>
		public ICollapsibleRegionsProvider CollapsibleRegionsProvider { get; set; }
	}

	public partial class SourceServices {
		/// <summary>Walks the nodes from the start node down whose ranges touch the lines (and columns) given; stops when asked.</summary>
		public void IterateNodesInRange(LanguageElement startNode, int startLine, int startColumn, int stopLine, int stopColumn, NodeIterationEventHandler nodeIterator, NodeIterationEventArgs ea) {
			Iterate(startNode, startLine, stopLine, -1, -1, nodeIterator, ea ?? new NodeIterationEventArgs());
		}
		/// <summary>As IterateNodesInRange, for the nodes the view shows: on the lines, and on each line between the left and right columns.</summary>
		public void IterateVisibleNodesInRange(TextDocument textDocument, LanguageElement startNode, int startLine, int startColumn, int stopLine, int stopColumn, int leftColumn, int rightColumn, NodeIterationEventHandler nodeIterator, NodeIterationEventArgs ea) {
			Iterate(startNode, startLine, stopLine, leftColumn, rightColumn, nodeIterator, ea ?? new NodeIterationEventArgs());
		}
		static bool Iterate(LanguageElement node, int startLine, int stopLine, int leftColumn, int rightColumn, NodeIterationEventHandler nodeIterator, NodeIterationEventArgs ea) {
			if (node == null)
				return true;
			foreach (LanguageElement child in node.Nodes) {
				SourceRange range = child.Range;
				bool onLines = range.IsEmpty || (range.End.Line >= startLine && range.Start.Line <= stopLine);
				if (!onLines)
					continue;
				bool inColumns = leftColumn < 0 || range.IsEmpty || range.Start.Line != range.End.Line
					|| (range.End.Offset >= leftColumn && (rightColumn < 0 || range.Start.Offset <= rightColumn));
				if (inColumns && !range.IsEmpty) {
					ea.SetValues(child);
					nodeIterator(ea);
					if (ea.StopIteration)
						return false;
				}
				if (!Iterate(child, startLine, stopLine, leftColumn, rightColumn, nodeIterator, ea))
					return false;
			}
			return true;
		}
		/// <summary>The innermost region of the active document that holds the point.</summary>
		public RegionDirective GetRegionAt(SourcePoint point) {
			TextDocument document = SolriNex.Documents.ActiveTextDocument;
			SourceFile file = document == null ? null : document.FileNodeWithoutParse as SourceFile;
			if (file == null)
				return null;
			RegionDirective result = null;
			foreach (RegionDirective region in file.AllRegions)
				if (new SourcePoint(region.StartLine, region.StartOffset) <= point && point <= new SourcePoint(region.EndLine, region.EndOffset))
					result = region;
			return result;
		}
	}
}
