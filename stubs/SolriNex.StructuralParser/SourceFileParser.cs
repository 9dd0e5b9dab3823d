// Stand-in for the add-in's parsers: picks the front end by the file's language and builds the tree into the file.
using System;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	public static class SourceFileParser {
		public static ParserLanguageID GetLanguage(string path) {
			switch ((Path.GetExtension(path) ?? string.Empty).ToLowerInvariant()) {
				case ".cs": return ParserLanguageID.CSharp;
				case ".vb": return ParserLanguageID.Basic;
				case ".js": return ParserLanguageID.JavaScript;
				case ".css": return ParserLanguageID.Css;
				case ".htm": case ".html": case ".aspx": case ".ascx": case ".master": case ".cshtml": case ".vbhtml": return ParserLanguageID.Html;
				case ".xaml": return ParserLanguageID.Xaml;
				case ".xml": case ".xsd": case ".resx": case ".wsdl": case ".config": return ParserLanguageID.Xml;
			}
			return ParserLanguageID.None;
		}
		/// <summary>Parses code into file (its nodes are replaced).</summary>
		public static void Parse(SourceFile file, string code) {
			file.RemoveNodes();
			file.SourceCode = code;
			file.Code = null;
			file.Language = GetLanguage(file.FilePath);
			switch (file.Language) {
				case ParserLanguageID.CSharp:
					new CSharpTreeBuilder(file, code).Build();
					break;
				case ParserLanguageID.Basic:
					new BasicTreeBuilder(file, code).Build();
					break;
				case ParserLanguageID.JavaScript:
					new JavaScriptTreeBuilder(file, code).Build();
					break;
				case ParserLanguageID.Css:
					new CssTreeBuilder(file, code).Build();
					break;
				case ParserLanguageID.Html:
				case ParserLanguageID.Xaml:
					new MarkupTreeBuilder(file, code, file.Language == ParserLanguageID.Xaml).Build();
					break;
			}
		}
	}
}
