using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class ScriptAndStyleTests {
		static SourceFile LoadStyles(CssStyleCollection styles) {
			ProjectElement project = new ProjectElement("Site", TreeTests.Data("Site/Site.csproj"));
			SourceFile file = project.AddFile(TreeTests.Data("Site/Site.css"));
			foreach (ICssStyleRule rule in file.Nodes.OfType<ICssStyleRule>())
				styles.Add(rule);
			return file;
		}
		static List<string> Names(IElementCollection found) {
			return found == null ? new List<string>() : found.Cast<CssSelector>().Select(s => s.SelectorText).Distinct().ToList();
		}

		[Fact]
		public void StyleIndexFindsRulesByClassAndId() {
			CssStyleCollection styles = new CssStyleCollection();
			SourceFile file = LoadStyles(styles);
			// both .header rules, the one inside @media too
			Assert.Equal(2, styles.FindStyles(file, "header", CssStyleFindingMode.ByClassName).Cast<CssSelector>().Select(s => s.Parent).Distinct().Count());
			// a class with its element name: found for "div", not for "p"
			Assert.Equal(new[] { "div.menu" }, Names(styles.FindStyles(file, "menu", "div", CssStyleFindingMode.ByClassName)));
			Assert.Empty(Names(styles.FindStyles(file, "menu", "p", CssStyleFindingMode.ByClassName)));
			Assert.Equal(new[] { "ul li.item:hover" }, Names(styles.FindStyles(file, "item", CssStyleFindingMode.ByClassName)));
			Assert.Empty(Names(styles.FindStyles(file, "footer", CssStyleFindingMode.ById)));
			styles.Remove(file);
			Assert.Empty(Names(styles.FindStyles(file, "header", CssStyleFindingMode.ByClassName)));
		}
	
		[Fact]
		public void ScriptScopesFindNearestAndHidingDeclarations() {
			// the add-in starts its parser services before files are parsed
			ParserServices.LanguageService = new LanguageService();
			ProjectElement project = new ProjectElement("Site", TreeTests.Data("Site/Site.csproj"));
			SourceFile file = project.AddFile(TreeTests.Data("Site/cart.js"));
			ScriptScopeModel model = ScriptScopeModel.Instance;
			List<Variable> variables = file.AllDescendants().OfType<Variable>().ToList();
			Variable globalTotal = variables.First(v => v.Name == "total");
			Variable localTotal = variables.First(v => v.Name == "total" && v.Parent is Method);
			Variable innerTotal = variables.Last(v => v.Name == "total");
			// the local total of addItem hides the global one; the global one hides nothing
			Assert.True(model.HidesOuterLocalDeclaration(localTotal));
			Assert.False(model.HidesOuterLocalDeclaration(globalTotal));
			// "count" inside addItem is the global declaration; "total" in report's object is the global one too
			ElementReferenceExpression countUse = file.AllDescendants().OfType<ElementReferenceExpression>().First(r => r.Name == "count");
			IElement scope;
			Assert.Same(variables.First(v => v.Name == "count"), model.GetNearestLocalDeclaration(countUse, out scope));
			ElementReferenceExpression innerUse = file.AllDescendants().OfType<ElementReferenceExpression>().Last(r => r.Name == "total");
			Assert.Same(innerTotal, model.GetNearestLocalDeclaration(innerUse, out scope));
			Assert.True(model.InInnerFunction(innerTotal));
			Assert.False(model.HasDuplicateLocalDeclaration(localTotal));
		}
	}
}
