/*
 * Loads a XAML file and an ASP.NET page into a project and checks the symbols a FileSymbolsBuilder
 * derives from them. Each yields a generated class with its base type and its named elements as
 * fields, and a page also yields its style rules and script functions. Load adds the file and
 * loads its cache before the symbols are built.
 */
using System.Linq;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class SymbolTests {
		static string Data(string name) { return TreeTests.Data(name); }
		static SourceFile Load(ProjectElement project, string name) {
			SourceFile file = project.AddFile(Data(name));
			file.LoadCache();
			return file;
		}
		/// <summary>
		/// Flattens every top-level symbol together with all its descendants and keeps those of
		/// type T, so nested classes and methods are found too.
		/// </summary>
		static T[] All<T>(IElementCollection symbols) where T : LanguageElement {
			return symbols.Cast<LanguageElement>().SelectMany(s => new[] { s }.Concat(s.AllDescendants())).OfType<T>().ToArray();
		}

		[Fact]
		public void XamlGivesThePartialClassWithItsNamedElements() {
			ProjectElement project = new ProjectElement("Desk", Data("Site/Desk.csproj"));
			SourceFile file = Load(project, "Site/MainWindow.xaml");
			IElementCollection symbols = new FileSymbolsBuilder(project.SourceModel).GetSymbols(file);
			Class window = All<Class>(symbols).Single();
			Assert.Equal("Shop.Desk.MainWindow", window.FullName);
			Assert.Equal("Window", window.PrimaryAncestorType.Name);
			Variable[] named = window.Nodes.OfType<Variable>().Where(v => v.Name != string.Empty).ToArray();
			// The generated _contentLoaded flag is listed ahead of the named controls, and the
			// controls keep their XAML element names as types.
			Assert.Equal(new[] { "_contentLoaded:System.Boolean", "CustomerBox:TextBox", "SaveButton:Button" }, named.Select(v => v.Name + ":" + v.MemberType));
			Assert.Contains(window.Nodes.OfType<Method>(), m => m.Name == "InitializeComponent");
		}

		[Fact]
		public void PageGivesItsClassControlsStylesAndScripts() {
			ProjectElement project = new ProjectElement("Site", Data("Site"));
			SourceFile file = Load(project, "Site/Cart.aspx");
			IElementCollection symbols = new FileSymbolsBuilder(project.SourceModel).GetSymbols(file);
			Class page = All<Class>(symbols).Single();
			Assert.Equal("ASP.cart_aspx", page.FullName);
			Assert.Equal("Shop.Web.Cart", page.PrimaryAncestorType.FullName);
			// Only server-side controls are kept. The asp:Label keeps its tag name as its type,
			// while the HTML controls map to their control classes.
			Variable[] controls = page.Nodes.OfType<Variable>().Where(v => v.IsRunAtServer && v.Name != string.Empty).ToArray();
			Assert.Equal(new[] { "CartForm:System.Web.UI.HtmlControls.HtmlForm", "TotalLabel:asp:Label", "Quantity:System.Web.UI.HtmlControls.HtmlInputText" },
				controls.Select(v => v.Name + ":" + v.MemberType));
			Assert.Contains(symbols.OfType<CssStyleRule>(), rule => rule.Selectors.Cast<ICssSelector>().Any(s => s.Name == "total"));
			Assert.Contains(All<Method>(symbols), m => m.Name == "refresh");
		}
	}
}
