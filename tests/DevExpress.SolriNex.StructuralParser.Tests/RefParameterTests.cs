/*
 * Reads Meter.TryMeasure from the test assembly's metadata and checks that the generated C# keeps
 * the by-reference parameter as ref, not out, with full CLR type names.
 */
using DevExpress.ZenmeRix.MetaData;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class Meter {
		public bool TryMeasure(ref int tries) { return ++tries < 3; }
	}

	public class RefParameterTests {
		[Fact]
		public void ARefParameterReadFromMetaDataIsWrittenRef() {
			IMetaDataScope scope = ScopeManager.FromFile(typeof(Meter).Assembly.Location, ScopeOptions.None);
			IMethodInfo method = scope.Module.GetType(typeof(Meter).FullName).FindMethod(m => m.Name == "TryMeasure");
			string code = ParserServices.LanguageService.GenerateElement(MetaDataHelper.GetLanguageElement(method));
			Assert.Contains("public System.Boolean TryMeasure(ref System.Int32 tries)", code);
		}
	}
}
