// Stand-in for the add-in's markup model (HTML, ASP.NET pages, XAML): tags, attributes, page directives and server code,
// built from real markup by NuGet HtmlAgilityPack (MarkupTreeBuilder).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using System.Xml;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	public class HtmlAttribute : LanguageElement, IHtmlAttribute {
		ElementNodeList _ScriptCode;
		public HtmlAttribute() : base(LanguageElementType.HtmlAttribute, string.Empty) { }
		public HtmlAttribute(string name, string value) : base(LanguageElementType.HtmlAttribute, name) { Value = value; }
		public string Value { get; set; }
		public SourceRange ValueRange { get; set; }
		/// <summary>The script of an event attribute (onclick="..."), parsed.</summary>
		public ElementNodeList ScriptCode { get { return _ScriptCode ?? (_ScriptCode = new ElementNodeList(this)); } }
	}
	/// <summary>A node list of elements, read as elements.</summary>
	[Serializable]
	public class ElementNodeList : NodeList {
		public ElementNodeList(LanguageElement owner) : base(owner) { }
		public new LanguageElement this[int index] { get { return (LanguageElement)base[index]; } }
	}
	[Serializable]
	public class HtmlAttributeCollection : List<HtmlAttribute> {
		/// <summary>The attribute of that name (whatever its case), or null.</summary>
		public HtmlAttribute this[string name] {
			get {
				foreach (HtmlAttribute attribute in this)
					if (string.Equals(attribute.Name, name, StringComparison.OrdinalIgnoreCase))
						return attribute;
				return null;
			}
		}
	}
	/// <summary>A tag with its attributes (its child tags are its nodes).</summary>
	[Serializable]
	public class HtmlElement : CodeElement {
		readonly HtmlAttributeCollection _Attributes = new HtmlAttributeCollection();
		public HtmlElement() : base(LanguageElementType.HtmlTag, string.Empty) { }
		public HtmlElement(string name) : base(LanguageElementType.HtmlTag, name) { }
		public HtmlElement(LanguageElementType elementType, string name) : base(elementType, name) { }
		public HtmlAttributeCollection Attributes { get { return _Attributes; } }
		public bool HasCloseTag { get; set; }
		public SourceRange CloseTagNameRange { get; set; }
		public HtmlAttribute AddAttribute(string name, string value) {
			HtmlAttribute attribute = new HtmlAttribute(name, value);
			_Attributes.Add(attribute);
			AddDetailNode(attribute);
			return attribute;
		}
		public void AddAttribute(HtmlAttribute attribute) {
			_Attributes.Add(attribute);
			AddDetailNode(attribute);
		}
	}
	/// <summary>A tag of a server control (asp:Button, a XAML element): its tag name apart, and for a property tag (Grid.Row) its parts.</summary>
	[Serializable]
	public class ServerControlElement : HtmlElement {
		public ServerControlElement(string name) : base(name) { TagName = name; }
		public string TagName { get; set; }
		public SourceRange TagNameRange { get; set; }
		int PropertyDot { get { return TagName == null ? -1 : TagName.LastIndexOf('.'); } }
		/// <summary>For a property tag (Owner.Property) the property's name, with the owner's; else null.</summary>
		public string GetPropertyName(out string qualifierName) {
			int dot = PropertyDot;
			qualifierName = dot < 0 ? null : TagName.Substring(0, dot);
			return dot < 0 ? null : TagName.Substring(dot + 1);
		}
		public SourceRange GetPropertyRange(out SourceRange qualifierRange) { return SplitRange(TagNameRange, out qualifierRange); }
		public SourceRange GetClosePropertyRange(out SourceRange qualifierRange) { return SplitRange(CloseTagNameRange, out qualifierRange); }
		SourceRange SplitRange(SourceRange range, out SourceRange qualifierRange) {
			int dot = PropertyDot;
			if (dot < 0 || range.IsEmpty) {
				qualifierRange = SourceRange.Empty;
				return SourceRange.Empty;
			}
			qualifierRange = new SourceRange(range.Start.Line, range.Start.Offset, range.Start.Line, range.Start.Offset + dot);
			return new SourceRange(range.Start.Line, range.Start.Offset + dot + 1, range.End.Line, range.End.Offset);
		}
	}
	/// <summary>Server code in a page (&lt;% %&gt;, a Razor @functions block).</summary>
	[Serializable]
	public class AspCodeEmbedding : CodeElement {
		public AspCodeEmbedding() : base(LanguageElementType.AspCodeEmbedding, string.Empty) { }
		public AspCodeEmbedding(string code) : base(LanguageElementType.AspCodeEmbedding, string.Empty) { Text = code; }
		public virtual bool IsFunctionsEmbedding { get { return false; } }
	}
	/// <summary>Razor @functions { ... }: its members are its detail nodes.</summary>
	[Serializable]
	public class RazorFunctions : AspCodeEmbedding {
		public override bool IsFunctionsEmbedding { get { return true; } }
	}
	/// <summary>Razor @model Type.</summary>
	[Serializable]
	public class RazorModelDirective : CodeElement {
		public RazorModelDirective() : base(LanguageElementType.RazorModelDirective, "model") { }
		public string Model { get; set; }
		public SourceRange ModelRange { get; set; }
	}
	/// <summary>Razor @inherits Type.</summary>
	[Serializable]
	public class RazorInheritsDirective : CodeElement {
		public RazorInheritsDirective() : base(LanguageElementType.RazorInheritsDirective, "inherits") { }
		public string Model { get; set; }
		public SourceRange ModelRange { get; set; }
	}

	/// <summary>Walks the elements below start (top-down) that the filter takes.</summary>
	public class SourceTreeEnumerator : IEnumerator {
		readonly IEnumerator<IElement> _Elements;
		public SourceTreeEnumerator(IElement start, IElementFilter filter) { _Elements = ElementCollector.Collect(start, filter).GetEnumerator(); }
		public object Current { get { return _Elements.Current; } }
		public bool MoveNext() { return _Elements.MoveNext(); }
		public void Reset() { throw new NotSupportedException(); }
	}

	public static class WebConfigHelper {
		/// <summary>The base class of Razor pages the project's Web.config names (pages pageBaseType), or null.</summary>
		public static string GetRazorPageBaseClass(IProjectElement project) {
			string folder = project == null || string.IsNullOrEmpty(project.FilePath) ? null : Path.GetDirectoryName(project.FilePath);
			string config = folder == null ? null : Path.Combine(folder, "Web.config");
			if (config == null || !File.Exists(config))
				return null;
			XmlDocument document = new XmlDocument();
			document.Load(config);
			XmlElement pages = document.SelectSingleNode("//*[local-name()='pages'][@pageBaseType]") as XmlElement;
			return pages == null ? null : pages.GetAttribute("pageBaseType");
		}
	}
	public static class HtmlControlHelper {
		static readonly Dictionary<string, string> _Inputs = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase) {
			{ "button", "HtmlInputButton" }, { "submit", "HtmlInputSubmit" }, { "reset", "HtmlInputReset" }, { "checkbox", "HtmlInputCheckBox" },
			{ "file", "HtmlInputFile" }, { "hidden", "HtmlInputHidden" }, { "image", "HtmlInputImage" }, { "radio", "HtmlInputRadioButton" },
			{ "text", "HtmlInputText" }, { "password", "HtmlInputPassword" } };
		static readonly Dictionary<string, string> _Tags = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase) {
			{ "a", "HtmlAnchor" }, { "button", "HtmlButton" }, { "form", "HtmlForm" }, { "head", "HtmlHead" }, { "img", "HtmlImage" },
			{ "link", "HtmlLink" }, { "meta", "HtmlMeta" }, { "select", "HtmlSelect" }, { "table", "HtmlTable" }, { "td", "HtmlTableCell" },
			{ "th", "HtmlTableCell" }, { "tr", "HtmlTableRow" }, { "textarea", "HtmlTextArea" }, { "title", "HtmlTitle" } };
		/// <summary>The class (of System.Web.UI.HtmlControls) of a server-side HTML tag: by its input type for input, by its name for others, else HtmlGenericControl.</summary>
		public static string GetSimpleTypeName(string tagName, string type) {
			string result;
			if (string.Equals(tagName, "input", StringComparison.OrdinalIgnoreCase))
				return _Inputs.TryGetValue(type ?? "text", out result) ? result : "HtmlInputText";
			return tagName != null && _Tags.TryGetValue(tagName, out result) ? result : "HtmlGenericControl";
		}
	}

	/// <summary>Builds the markup tree of an HTML page, ASP.NET page or XAML file: tags, attributes, page directives, server code,
	/// and (parsed by the script and style builders) its scripts and style sheets.</summary>
	public class MarkupTreeBuilder {
		static readonly Regex _Directive = new Regex(@"<%@\s*(\w+)(.*?)%>", RegexOptions.Singleline);
		static readonly Regex _Nugget = new Regex(@"<%(?![@-])(.*?)%>", RegexOptions.Singleline);
		static readonly Regex _DirectiveAttribute = new Regex("(\\w+)\\s*=\\s*\"([^\"]*)\"");
		static readonly Regex _Razor = new Regex(@"^\s*@(model|inherits)\s+(\S+)", RegexOptions.Multiline);
		readonly SourceFile _File;
		readonly string _Code;
		readonly bool _Xaml;
		readonly List<int> _LineStarts = new List<int> { 0 };

		public MarkupTreeBuilder(SourceFile file, string code, bool xaml) {
			_File = file;
			_Code = code ?? string.Empty;
			_Xaml = xaml;
			for (int i = 0; i < _Code.Length; i++)
				if (_Code[i] == '\n')
					_LineStarts.Add(i + 1);
		}
		SourcePoint PointAt(int index) {
			int line = _LineStarts.BinarySearch(index);
			if (line < 0)
				line = ~line - 1;
			return new SourcePoint(line + 1, index - _LineStarts[line] + 1);
		}
		SourceRange RangeAt(int start, int length) { return new SourceRange(PointAt(start), PointAt(start + length)); }

		public void Build() {
			foreach (Match directive in _Directive.Matches(_Code))
				_File.AddNode(BuildDirective(directive));
			List<AspCodeEmbedding> nuggets = new List<AspCodeEmbedding>();
			foreach (Match nugget in _Nugget.Matches(_Code)) {
				AspCodeEmbedding embedding = new AspCodeEmbedding(nugget.Groups[1].Value);
				embedding.SetRange(RangeAt(nugget.Index, nugget.Length));
				nuggets.Add(embedding);
			}
			if (nuggets.Count > 0) {
				AspCodeEmbedding code = new AspCodeEmbedding();
				code.SetRange(nuggets[0].Range.Union(nuggets[nuggets.Count - 1].Range));
				foreach (AspCodeEmbedding nugget in nuggets)
					code.AddNode(nugget);
				_File.Code = code;
			}
			foreach (Match razor in _Razor.Matches(_Code))
				_File.AddNode(BuildRazorDirective(razor));
			HtmlAgilityPack.HtmlDocument document = new HtmlAgilityPack.HtmlDocument();
			document.OptionOutputOriginalCase = true;
			document.LoadHtml(_Code);
			foreach (HtmlAgilityPack.HtmlNode node in document.DocumentNode.ChildNodes)
				AddNode(_File, node);
		}
		LanguageElement BuildDirective(Match directive) {
			string kind = directive.Groups[1].Value;
			LanguageElementType type = string.Equals(kind, "Register", StringComparison.OrdinalIgnoreCase) ? LanguageElementType.AspxRegisterDirective :
				string.Equals(kind, "Import", StringComparison.OrdinalIgnoreCase) ? LanguageElementType.AspxImportDirective :
				string.Equals(kind, "Assembly", StringComparison.OrdinalIgnoreCase) ? LanguageElementType.AspxAssemblyDirective : LanguageElementType.AspxPageDirective;
			HtmlElement result = new HtmlElement(type, kind);
			result.SetRange(RangeAt(directive.Index, directive.Length));
			result.SetNameRange(RangeAt(directive.Groups[1].Index, kind.Length));
			foreach (Match attribute in _DirectiveAttribute.Matches(directive.Groups[2].Value)) {
				int start = directive.Groups[2].Index + attribute.Index;
				HtmlAttribute built = new HtmlAttribute(attribute.Groups[1].Value, attribute.Groups[2].Value);
				built.SetRange(RangeAt(start, attribute.Length));
				built.SetNameRange(RangeAt(start, attribute.Groups[1].Length));
				built.ValueRange = RangeAt(directive.Groups[2].Index + attribute.Groups[2].Index, attribute.Groups[2].Length);
				result.AddAttribute(built);
				if (type == LanguageElementType.AspxPageDirective && string.Equals(built.Name, "Language", StringComparison.OrdinalIgnoreCase))
					_File.AspPageLanguage = built.Value;
			}
			return result;
		}
		LanguageElement BuildRazorDirective(Match razor) {
			Group model = razor.Groups[2];
			if (razor.Groups[1].Value == "model") {
				RazorModelDirective result = new RazorModelDirective { Model = model.Value, ModelRange = RangeAt(model.Index, model.Length) };
				result.SetRange(RangeAt(razor.Index, razor.Length));
				return result;
			}
			RazorInheritsDirective inherits = new RazorInheritsDirective { Model = model.Value, ModelRange = RangeAt(model.Index, model.Length) };
			inherits.SetRange(RangeAt(razor.Index, razor.Length));
			return inherits;
		}
		void AddNode(LanguageElement parent, HtmlAgilityPack.HtmlNode node) {
			if (node.NodeType != HtmlAgilityPack.HtmlNodeType.Element)
				return;
			string name = node.OriginalName;
			HtmlElement element;
			if (string.Equals(name, "script", StringComparison.OrdinalIgnoreCase))
				element = BuildScript(node);
			else if (_Xaml || name.Contains(":") || node.Attributes["runat"] != null)
				element = new ServerControlElement(name) { TagNameRange = RangeAt(node.StreamPosition + 1, name.Length) };
			else
				element = new HtmlElement(name);
			element.SetRange(RangeAt(node.StreamPosition, node.OuterLength));
			element.SetNameRange(RangeAt(node.StreamPosition + 1, name.Length));
			int close = node.EndNode != null && node.EndNode != node ? node.EndNode.StreamPosition : -1;
			if (close >= 0 && close + 2 < _Code.Length && _Code[close] == '<' && _Code[close + 1] == '/') {
				element.HasCloseTag = true;
				element.CloseTagNameRange = RangeAt(close + 2, name.Length);
			}
			foreach (HtmlAgilityPack.HtmlAttribute attribute in node.Attributes)
				element.AddAttribute(BuildAttribute(attribute));
			if (string.Equals(name, "style", StringComparison.OrdinalIgnoreCase))
				AddEmbedded(element, node.InnerHtml, node.InnerStartIndex, ".css");
			else if (!(element is HtmlScriptDefinition))
				foreach (HtmlAgilityPack.HtmlNode child in node.ChildNodes)
					AddNode(element, child);
			parent.AddNode(element);
		}
		HtmlAttribute BuildAttribute(HtmlAgilityPack.HtmlAttribute attribute) {
			HtmlAttribute result = new HtmlAttribute(attribute.OriginalName, System.Net.WebUtility.HtmlDecode(attribute.Value));
			int start = attribute.StreamPosition;
			result.SetNameRange(RangeAt(start, attribute.OriginalName.Length));
			int valueStart = attribute.ValueStartIndex > 0 ? attribute.ValueStartIndex : start;
			result.ValueRange = RangeAt(valueStart, attribute.ValueLength);
			result.SetRange(new SourceRange(PointAt(start), PointAt(valueStart + attribute.ValueLength)));
			if (!_Xaml && attribute.OriginalName.StartsWith("on", StringComparison.OrdinalIgnoreCase) && !string.IsNullOrWhiteSpace(attribute.Value)) {
				HtmlScriptDefinition script = Embedded(attribute.Value, valueStart, ".js") as HtmlScriptDefinition;
				if (script != null)
					foreach (LanguageElement node in script.Nodes.ToArray())
						result.ScriptCode.Add(node);
			}
			return result;
		}
		HtmlElement BuildScript(HtmlAgilityPack.HtmlNode node) {
			HtmlAgilityPack.HtmlAttribute type = node.Attributes["type"] ?? node.Attributes["language"];
			bool serverCode = node.Attributes["runat"] != null;
			bool script = !serverCode && (type == null || type.Value.IndexOf("script", StringComparison.OrdinalIgnoreCase) >= 0);
			HtmlScriptDefinition result = (script ? Embedded(node.InnerHtml, node.InnerStartIndex, ".js") : null) as HtmlScriptDefinition ?? new HtmlScriptDefinition();
			if (!script)
				result.CodeRange = RangeAt(node.InnerStartIndex, node.InnerLength);
			return result;
		}
		/// <summary>The script or style sheet inside the markup, parsed by its own builder, placed where it stands.</summary>
		LanguageElement Embedded(string code, int start, string extension) {
			SourceFile part = new SourceFile(Path.ChangeExtension(_File.FilePath ?? "markup", extension));
			part.Parse(code);
			SourcePoint at = PointAt(start);
			LanguageElement result = part.NodeCount == 0 ? null : (LanguageElement)part.Nodes[0];
			foreach (LanguageElement node in part.Nodes.ToArray()) {
				LanguageService.ShiftRanges(node, at.Line - 1, at.Offset - 1);
				node.SetParent(null);
			}
			return result;
		}
		void AddEmbedded(LanguageElement parent, string code, int start, string extension) {
			SourceFile part = new SourceFile(Path.ChangeExtension(_File.FilePath ?? "markup", extension));
			part.Parse(code);
			SourcePoint at = PointAt(start);
			foreach (LanguageElement node in part.Nodes.ToArray()) {
				LanguageService.ShiftRanges(node, at.Line - 1, at.Offset - 1);
				parent.AddNode(node);
			}
		}
	}
}
