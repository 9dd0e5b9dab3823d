/*
 * Checks the source tree resolver against small parsed sources. References to fields, locals,
 * parameters and methods must resolve to their declarations across base classes, using directives,
 * qualified names, aliases and overloads, and Basic lookups ignore case. Each test parses its own
 * file and makes its own resolver, so resolution only sees the tree that test built.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class ResolverTests {
		/// <summary>
		/// Derived is in a different namespace from Base and Helper, so resolving Count, Value and
		/// Twice depends on the using directive as well as on inheritance.
		/// </summary>
		const string Code = @"
using Shop.Model;
namespace Shop.Model {
	public class Base { public int Count; public int Twice(int x) { return x * 2; } }
	public class Helper { public int Value; }
}
namespace Shop.Logic {
	public class Derived : Base {
		Helper helper;
		public int Get(int extra) {
			int local = extra;
			return Count + helper.Value + Twice(local);
		}
	}
}";
		static SourceFile Parse() {
			SourceFile file = new SourceFile("Shop.cs");
			file.Parse(Code);
			return file;
		}
		/// <summary>
		/// Takes the first match in document order. Each name asked for here occurs once as a
		/// reference, because a declaration such as int local is not an ElementReferenceExpression.
		/// </summary>
		static ElementReferenceExpression Reference(SourceFile file, string name) {
			return file.AllDescendants().OfType<ElementReferenceExpression>().First(r => r.Name == name);
		}

		[Fact]
		public void ReferencesResolveToTheirDeclarations() {
			SourceFile file = Parse();
			SourceTreeResolver resolver = new SourceTreeResolver();
			// a field of the base class, through the class's ancestor
			Assert.Equal("Shop.Model.Base.Count", resolver.GetDeclaration(Reference(file, "Count")).FullName);
			// a member of the type of the qualifier (a field of type Helper, imported by a using)
			Assert.Equal("Shop.Model.Helper.Value", resolver.GetDeclaration(Reference(file, "Value")).FullName);
			// a local and a parameter
			Assert.IsType<InitializedVariable>(resolver.GetDeclaration(Reference(file, "local")));
			Assert.IsType<Param>(resolver.GetDeclaration(Reference(file, "extra")));
			// a called method of the base class
			MethodCallExpression call = file.AllDescendants().OfType<MethodCallExpression>().Single();
			// Single() holds because Twice(local) is the only call in the source.
			Assert.Equal("Shop.Model.Base.Twice", resolver.GetDeclaration(call).FullName);
		}

		[Fact]
		public void QualifiedNamesOverloadsAndAliases() {
			SourceFile file = new SourceFile("Store.cs");
			file.Parse(@"
using M = Shop.Model;
namespace Shop.Model {
	public class Price { public static int Round(int x) { return x; } public static int Round(int x, int digits) { return x; } }
}
namespace Shop.Logic {
	public class Till {
		int Total() { return Shop.Model.Price.Round(1, 2) + M.Price.Round(3); }
	}
}");
			// Calls come in document order: the first is the fully qualified Round(1, 2) and the
			// second goes through the alias M.
			MethodCallExpression[] calls = file.AllDescendants().OfType<MethodCallExpression>().ToArray();
			SourceTreeResolver resolver = new SourceTreeResolver();
			// through the namespaces Shop and Shop.Model, then the overload with two parameters
			IWithParameters twoArguments = (IWithParameters)resolver.GetDeclaration(calls[0]);
			Assert.Equal("Shop.Model.Price.Round", ((IElement)twoArguments).FullName);
			Assert.Equal(2, twoArguments.Parameters.Count);
			// through the alias M, then the overload with one parameter
			Assert.Equal(1, ((IWithParameters)resolver.GetDeclaration(calls[1])).Parameters.Count);
			ElementReferenceExpression alias = file.AllDescendants().OfType<ElementReferenceExpression>().First(r => r.Name == "M");
			Assert.Equal("Shop.Model", resolver.GetDeclaration(alias).FullName);
			// By default the alias reference resolves through to the namespace it names; with
			// ResolveAliases set, the alias declaration itself is returned.
			Assert.IsType<AliasDeclaration>(new SourceTreeResolver(new SourceTreeResolverOptions { ResolveAliases = true }).GetDeclaration(alias));
		}

		[Fact]
		public void BasicFindsModuleMembersWhateverTheCase() {
			SourceFile file = new SourceFile("Tools.vb");
			file.Parse(@"
Module Tools
	Function Twice(x As Integer) As Integer
		Return x * 2
	End Function
End Module
Class Sheet
	Function Cell() As Integer
		Return TWICE(4)
	End Function
End Class");
			// a name is looked up where the statement stands
			LanguageElement statement = file.AllDescendants().OfType<Method>().Single(m => m.Name == "Cell").Nodes.Cast<LanguageElement>().Single();
			// TWICE finds Twice because Basic names are case-insensitive, and a module's members
			// are visible without the module name. A name that nothing declares gives null.
			Assert.Equal("Tools.Twice", ParserServices.SourceModelService.GetDeclaration(statement, "TWICE").FullName);
			Assert.Null(ParserServices.SourceModelService.GetDeclaration(statement, "Thrice"));
			// the call and the parameter's reference in the statements resolve
			SourceTreeResolver resolver = new SourceTreeResolver();
			Assert.Equal("Tools.Twice", resolver.GetDeclaration(file.AllDescendants().OfType<MethodCallExpression>().Single()).FullName);
			Assert.IsType<Param>(resolver.GetDeclaration(Reference(file, "x")));
		}

		[Fact]
		public void TypesOfExpressionsAndAncestors() {
			SourceFile file = Parse();
			SourceTreeResolver resolver = new SourceTreeResolver();
			// ResolveExpression gives the type of the expression, here the declared type of the
			// helper field, not the field itself.
			Assert.Equal("Shop.Model.Helper", resolver.ResolveExpression(Reference(file, "helper")).FullName);
			TypeDeclaration derived = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Derived");
			// The list holds Base alone, so no implicit root type is added for a class that has an
			// explicit base.
			Assert.Equal(new[] { "Shop.Model.Base" }, resolver.ResolveAllBaseTypes(derived).Select(t => t.FullName));
			// A type name that nothing declares resolves to null.
			Assert.Null(resolver.ResolveType(new TypeReferenceExpression("Missing") { }));
		}
	}
}
