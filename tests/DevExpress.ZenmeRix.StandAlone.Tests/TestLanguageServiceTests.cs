using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.ZenmeRix.StandAlone.Tests {
	public class TestLanguageServiceTests {
		static TestLanguageService Service(LanguageID language) {
			return new TestLanguageService(language, VisualStudioVersion.Vs100, new LanguageService());
		}
		static LanguageElement ParseWith(ParserBase parser, string code) {
			ParserContext context = new ParserContext { SourceFile = new SourceFile() };
			return parser.Parse(context, new SourceStringReader(code));
		}

		[Fact]
		public void TheServiceAnswersForItsLanguageAndVisualStudioVersion() {
			TestLanguageService basic = Service(LanguageID.Basic);
			Assert.Equal(".vb", basic.GetSupportedFileExtensions("Basic"));
			Assert.Equal(".c;.cpp;.h;.hpp", basic.GetSupportedFileExtensions("CppMe"));
			Assert.False(basic.IsCaseSensitiveLanguage("Basic"));
			Assert.True(basic.IsCaseSensitiveLanguage("CSharp"));
			Assert.True(basic.SupportsPopulatingAnArrayWithInitialValues(null));
			Assert.False(Service(LanguageID.CSharp).SupportsPopulatingAnArrayWithInitialValues(null));
			Assert.Contains("System.Int64", (string)basic.GetBuiltInTypeWideningConversionTable()["System.Int32"]);
		}

		[Fact]
		public void ItsParsersBuildTheTreeOfRealSourceAndItsGeneratorWritesItBack() {
			TestLanguageService csharp = Service(LanguageID.CSharp);
			LanguageElement file = ParseWith(csharp.GetParserFromLanguageID("CSharp"), "class Shape {\n\tint Sides() { return 3; }\n}\n");
			Class shape = file.AllDescendants().OfType<Class>().Single();
			Assert.Equal("Shape", shape.Name);
			Assert.Contains("class Shape", csharp.GenerateElement(shape));
			LanguageElement page = ParseWith(csharp.GetParserFromFileExt(".xaml"), "<Window x:Class=\"App.Main\"><Button x:Name=\"ok\"/></Window>");
			Assert.NotEmpty(page.AllDescendants());
			Expression sum = csharp.ParseExpression("a + b", 3, 5);
			Assert.Equal(new SourcePoint(3, 5), sum.Range.Start);
		}

		[Fact]
		public void ABasicFilesOptionStatementsAreReadFromItsText() {
			TestLanguageService basic = Service(LanguageID.Basic);
			SourceFile file = new SourceFile("Module1.vb");
			file.Parse("Option Strict Off\nOption Infer On\nModule Module1\nEnd Module\n");
			Assert.True(basic.IsOptionStrictOff(file));
			Assert.False(basic.IsOptionInferOff(file));
			Assert.False(Service(LanguageID.CSharp).IsOptionStrictOff(file));
		}
	}
}
