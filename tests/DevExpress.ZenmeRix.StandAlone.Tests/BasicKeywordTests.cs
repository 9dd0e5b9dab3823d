using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.ZenmeRix.StandAlone.Tests {
	public class BasicKeywordTests {
		[Fact]
		public void EachLanguageHasItsOwnKeywordsAndBasicsHaveNoCase() {
			// the service of a Basic project over the language service of the active Basic file
			TestLanguageService basic = new TestLanguageService(LanguageID.Basic, VisualStudioVersion.Vs100, new LanguageService { Language = LanguageService.Basic });
			Assert.True(basic.IsKeyword("Module", "Basic"));
			Assert.True(basic.IsKeyword("END", "Basic"));
			Assert.False(basic.IsKeyword("int", "Basic"));
			Assert.False(new TestLanguageService(LanguageID.CSharp, VisualStudioVersion.Vs100, new LanguageService()).IsKeyword("Module", "CSharp"));
		}
	}
}
