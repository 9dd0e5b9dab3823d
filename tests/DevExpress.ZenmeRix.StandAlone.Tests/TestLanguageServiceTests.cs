/*
 * Checks that a TestLanguageService built for one language answers language questions: file
 * extensions, case sensitivity, keywords, token categories, parsing, code generation, project
 * loading and Basic option statements. Tests get a service from Service and parse text through
 * ParseWith. Some queries take a language name and answer for that language whatever the service
 * was built for. Others answer only for the service's own language. The project test writes its
 * files to a temp folder and deletes the folder in a finally block.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Text;
using VisualStudio;
using Xunit;

namespace DevExpress.ZenmeRix.StandAlone.Tests {
	public class TestLanguageServiceTests {
		/// <summary>
		/// Every service here uses Vs100 and a default LanguageService, so tests differ only in the
		/// LanguageID passed in.
		/// </summary>
		static TestLanguageService Service(LanguageID language) {
			return new TestLanguageService(language, VisualStudioVersion.Vs100, new LanguageService());
		}
		/// <summary>
		/// Each call builds its own ParserContext with a new SourceFile, so no parse shares a file
		/// with another.
		/// </summary>
		static LanguageElement ParseWith(ParserBase parser, string code) {
			ParserContext context = new ParserContext { SourceFile = new SourceFile() };
			return parser.Parse(context, new SourceStringReader(code));
		}

		[Fact]
		public void TheServiceAnswersForItsLanguageAndVisualStudioVersion() {
			TestLanguageService basic = Service(LanguageID.Basic);
			// The extension query goes by the name it is given, so a Basic service still answers
			// ".c;.cpp;.h;.hpp" for "CppMe".
			Assert.Equal(".vb", basic.GetSupportedFileExtensions("Basic"));
			Assert.Equal(".c;.cpp;.h;.hpp", basic.GetSupportedFileExtensions("CppMe"));
			// Case sensitivity is also looked up by name: the Basic service reports CSharp as
			// case-sensitive.
			Assert.False(basic.IsCaseSensitiveLanguage("Basic"));
			Assert.True(basic.IsCaseSensitiveLanguage("CSharp"));
			// This query takes no language name, so it answers for the service's own language:
			// true for Basic and false for CSharp.
			Assert.True(basic.SupportsPopulatingAnArrayWithInitialValues(null));
			Assert.False(Service(LanguageID.CSharp).SupportsPopulatingAnArrayWithInitialValues(null));
			// The table maps a type name to a string that lists the types it widens to, and
			// Int32's entry includes Int64.
			Assert.Contains("System.Int64", (string)basic.GetBuiltInTypeWideningConversionTable()["System.Int32"]);
		}

		[Fact]
		public void ItsParsersBuildTheTreeOfRealSourceAndItsGeneratorWritesItBack() {
			TestLanguageService csharp = Service(LanguageID.CSharp);
			LanguageElement file = ParseWith(csharp.GetParserFromLanguageID("CSharp"), "class Shape {\n\tint Sides() { return 3; }\n}\n");
			// Single both finds the class and proves that the parser built exactly one Class node
			// from the source.
			Class shape = file.AllDescendants().OfType<Class>().Single();
			Assert.Equal("Shape", shape.Name);
			Assert.Contains("class Shape", csharp.GenerateElement(shape));
			// The parser is picked by the ".xaml" extension rather than by language name, and the
			// test checks only that it builds some tree.
			LanguageElement page = ParseWith(csharp.GetParserFromFileExt(".xaml"), "<Window x:Class=\"App.Main\"><Button x:Name=\"ok\"/></Window>");
			Assert.NotEmpty(page.AllDescendants());
			Expression sum = csharp.ParseExpression("a + b", 3, 5);
			Assert.Equal(new SourcePoint(3, 5), sum.Range.Start);
		}

		[Fact]
		public void ItsTokensAndKeywordsAreThoseOfTheLanguage() {
			TestLanguageService csharp = Service(LanguageID.CSharp);
			TokenCollection tokens = csharp.GetTokens("int count = 1; // items", "CSharp");
			Token[] all = tokens.Cast<Token>().ToArray();
			Assert.Equal("Keyword", csharp.GetTokenCategory(all.First(t => t.Value == "int"), "CSharp"));
			Assert.Equal("Identifier", csharp.GetTokenCategory(all.First(t => t.Value == "count"), "CSharp"));
			// The comment runs to the end of the line and comes back as a single token, so the
			// last token is the comment.
			Assert.Equal("Comment", csharp.GetTokenCategory(all.Last(), "CSharp"));
			Assert.True(csharp.IsKeyword("class", "CSharp"));
			Assert.False(csharp.IsKeyword("Orders", "CSharp"));
		}

		[Fact]
		public void ANullCheckComparesTheValueWithNull() {
			TestLanguageService csharp = Service(LanguageID.CSharp);
			// Trim removes any whitespace the generator puts around the binary expression before
			// the text is compared.
			Assert.Equal("order == null", csharp.GenerateElement(csharp.GetNullCheck("order")).Trim());
		}

		[Fact]
		public void AMethodWhoseFirstParameterIsThisIsAnExtensionMethod() {
			TestLanguageService csharp = Service(LanguageID.CSharp);
			// Both methods are static in a static class, and only Words marks its first parameter
			// with this.
			LanguageElement file = ParseWith(csharp.GetParserFromLanguageID("CSharp"), "static class Text {\n\tpublic static int Words(this string s) { return 0; }\n\tpublic static int Count(string s) { return 0; }\n}\n");
			Method[] methods = file.AllDescendants().OfType<Method>().ToArray();
			Assert.True(csharp.IsExtensionMethod(methods.Single(m => m.Name == "Words")));
			Assert.False(csharp.IsExtensionMethod(methods.Single(m => m.Name == "Count")));
		}

		[Fact]
		public void AProjectOfTheHostLoadsWithItsCodeFiles() {
			// The "N" format gives 32 hex digits with no hyphens, so each run gets its own folder.
			string folder = Path.Combine(Path.GetTempPath(), "standalone-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(folder);
			try {
				// The project file lists a single Compile item, and it is the only code file the
				// loaded project should hold.
				File.WriteAllText(Path.Combine(folder, "Shop.vbproj"), "<Project Sdk=\"Microsoft.NET.Sdk\">\n  <ItemGroup>\n    <Compile Include=\"Orders.vb\" />\n  </ItemGroup>\n</Project>\n");
				File.WriteAllText(Path.Combine(folder, "Orders.vb"), "Module Orders\nEnd Module\n");
				VisualStudioHost host = new VisualStudioHost(folder);
				TestLanguageService basic = Service(LanguageID.Basic);

				ProjectElement project = basic.LoadProject(host.DTE.Solution.Projects.Item(1));

				Assert.Equal("Basic", project.Language);
				// Only file names are compared, so the check does not depend on the temp folder's
				// path.
				Assert.Equal(new[] { "Orders.vb" }, project.AllFiles.Cast<SourceFile>().Select(f => Path.GetFileName(f.FilePath)));
				// Default references depend on the language name: Basic has one, and CSharp has
				// none.
				Assert.Equal(new[] { "Microsoft.VisualBasic" }, basic.GetDefaultAssemblyReferences("Basic").Cast<string>());
				Assert.Empty(Service(LanguageID.CSharp).GetDefaultAssemblyReferences("CSharp"));
			}
			finally {
				// The recursive delete removes the project and code files even when an assertion
				// fails.
				Directory.Delete(folder, true);
			}
		}

		[Fact]
		public void ABasicFilesOptionStatementsAreReadFromItsText() {
			TestLanguageService basic = Service(LanguageID.Basic);
			SourceFile file = new SourceFile("Module1.vb");
			file.Parse("Option Strict Off\nOption Infer On\nModule Module1\nEnd Module\n");
			// The option answers come from the parsed text, and a CSharp service says false for
			// the same Basic file.
			Assert.True(basic.IsOptionStrictOff(file));
			Assert.False(basic.IsOptionInferOff(file));
			Assert.False(Service(LanguageID.CSharp).IsOptionStrictOff(file));
		}
	}
}
