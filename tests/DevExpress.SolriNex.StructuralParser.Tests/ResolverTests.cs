using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class ResolverTests {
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
			Assert.Equal("Shop.Model.Base.Twice", resolver.GetDeclaration(call).FullName);
		}

		[Fact]
		public void TypesOfExpressionsAndAncestors() {
			SourceFile file = Parse();
			SourceTreeResolver resolver = new SourceTreeResolver();
			Assert.Equal("Shop.Model.Helper", resolver.ResolveExpression(Reference(file, "helper")).FullName);
			TypeDeclaration derived = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Derived");
			Assert.Equal(new[] { "Shop.Model.Base" }, resolver.ResolveAllBaseTypes(derived).Select(t => t.FullName));
			Assert.Null(resolver.ResolveType(new TypeReferenceExpression("Missing") { }));
		}
	}
}
