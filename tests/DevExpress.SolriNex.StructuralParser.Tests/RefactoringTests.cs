/*
 * Exercises refactoring helpers on parsed code. Duplicate-code highlighting and consolidation run
 * on the Shop sample solution. Constructor generation, abstract member implementation and
 * dependency lookup run on a small inline source. ShopCluster resets the duplicate-code cache,
 * builds the solution and expects exactly one cluster. The other tests each parse the Code
 * constant afresh, so no test sees a tree another test has changed.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser.Helpers;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class RefactoringTests {
		/// <summary>
		/// Single() fails any test that uses this unless the two sample files give exactly one
		/// duplicate cluster.
		/// </summary>
		static DuplicateCodeCluster ShopCluster(out SolutionElement solution) {
			DuplicateCodeTests.UseFreshCache();
			solution = TreeTests.ShopSolution();
			return new DuplicateCodeSearcher().FindDuplicateCodeInsideSolution(solution, null).Clusters.Single();
		}

		[Fact]
		public void HighlightingMapsTheVariablesOfEachDuplicate() {
			SolutionElement solution;
			DuplicateCodeCluster cluster = ShopCluster(out solution);
			DuplicateCodeBlockHighlighting highlighting = new HighlightingEngine().CalculateHighlightings(cluster);
			DuplicateCodeItem invoices = cluster.Duplicates.Single(d => d.FilePath.EndsWith("Invoices.cs"));
			// the sum variable of Invoice.Total: its declaration and its three uses
			HighlightingInfo sum = highlighting.GetHighlightingInfosForCodeItem(invoices).Single(i => i.Ranges.Count() == 4);
			Assert.Equal(new SourceRange(9, 12, 9, 15), sum.Ranges.First());
		}

		[Fact]
		public void ConsolidationExtractsTheLoopIntoOneMethod() {
			SolutionElement solution;
			DuplicateCodeCluster cluster = ShopCluster(out solution);
			List<DuplicateCodeBlock> blocks = cluster.Duplicates.Select(DuplicateCodeBlock.FromDuplicateCodeItem).ToList();
			ConsolidationResult result = new ConsolidationEngine().Consolidate(blocks, 0);
			Assert.True(result.CanApply);
			// the user picks a new helper class: static, so the two fields (Amounts, Lines) come in as a parameter
			ConsolidationPosition position = result.AvailablePositions.First(p => p.DeclarationPos == ConsolidatedDeclarationPosition.NewHelperClass);
			bool fieldsConsolidated = false;
			// The flag is passed by ref and comes back set once the field references have been
			// turned into a parameter of the extracted method.
			result.CodeDifferences.ConsolidateFieldReferences(position, ref fieldsConsolidated);
			Assert.True(fieldsConsolidated);
			SourceFile file = solution.FindSourceFile(TreeTests.Data("Shop/Invoices.cs"));
			string code = result.GetDeclarationCode(file, new SourcePoint(1, 1), (TypeDeclaration)blocks[0].OriginalParent.Parent, position.DeclarationPos, false);
			Assert.Contains("public static decimal Total(List<decimal> amounts)", code);
			Assert.Contains("foreach (var l0_2 in amounts)", code);
			Assert.DoesNotContain("Amounts", code);
			List<string> calls = result.CallingSides.Select(side => result.GetCallingSideCode(side, side.Reference)).ToList();
			Assert.Equal(2, calls.Count);
			// Each duplicate becomes one call that passes its own field, Amounts in one file and
			// Lines in the other, so exactly two calls come back.
			Assert.Contains(calls, call => call.EndsWith("Total)»(Amounts);"));
			Assert.Contains(calls, call => call.EndsWith("Total)»(Lines);"));
		}

		/// <summary>
		/// Base has public, protected and private constructors, a virtual property and an abstract
		/// method. Derived reads and writes a field and calls a private helper, which the
		/// dependency test follows.
		/// </summary>
		const string Code = @"
namespace Shop {
	public class Base {
		public Base(int id) { }
		protected Base(int id, string name) { }
		private Base() { }
		public virtual int Count { get { return 0; } }
		public abstract void Reset(int level);
	}
	public class Derived : Base {
		int total;
		public int Sum(int x) { total = total + x; return Twice(total); }
		int Twice(int y) { return y * 2; }
	}
}";
		static SourceFile Parse() {
			SourceFile file = new SourceFile("Shop.cs");
			file.Parse(Code);
			return file;
		}

		[Fact]
		public void MissingConstructorsAreGeneratedForTheDerivedClass() {
			SourceFile file = Parse();
			TypeDeclaration baseType = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Base");
			TypeDeclaration derived = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Derived");
			IElementCollection constructors = new IElementCollection(baseType.Nodes.OfType<Method>().Where(m => m.IsConstructor));
			// The private parameterless constructor is not carried over, since a derived class
			// cannot call it. The others keep their access and pass every parameter on to base.
			string code = MissingConstructorsHelper.GetConstructorsCode(constructors, derived);
			Assert.Contains("public Derived(int id) : base(id)", code);
			Assert.Contains("protected Derived(int id, string name) : base(id, name)", code);
			Assert.DoesNotContain("Derived()", code);
		}

		[Fact]
		public void AbstractMemberIsImplementedAsAnOverride() {
			SourceFile file = Parse();
			TypeDeclaration baseType = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Base");
			TypeDeclaration derived = file.AllDescendants().OfType<TypeDeclaration>().Single(t => t.Name == "Derived");
			Method reset = baseType.Nodes.OfType<Method>().Single(m => m.Name == "Reset");
			Member member = MemberImplementationHelper.ImplementMember(new MemberImplementationArgs { Member = reset, ActiveType = derived });
			string code = new LanguageService().GenerateElement(member);
			Assert.Contains("override void Reset(int level)", code);
		}

		[Fact]
		public void DependenciesOfAMemberAreTheMembersItUses() {
			SourceFile file = Parse();
			Method sum = file.AllDescendants().OfType<Method>().Single(m => m.Name == "Sum");
			List<string> namespaces;
			IElementCollection referenced = DependencyResolver.GetReferencedMembers(sum, out namespaces);
			// Ordinal ordering puts the capital T before lowercase t, so Twice comes before total.
			Assert.Equal(new[] { "Twice", "total" }, referenced.Select(e => e.Name).OrderBy(n => n, StringComparer.Ordinal).ToArray());
			Method twice = file.AllDescendants().OfType<Method>().Single(m => m.Name == "Twice");
			// the members that use Twice (Sum), followed by what those use in turn
			IElementCollection dependent = DependencyResolver.GetDependentMembers(twice, out namespaces);
			// No sort is applied here, so the resolver's own order is asserted, and Twice appears
			// at the end because Sum uses it.
			Assert.Equal(new[] { "Sum", "total", "Twice" }, dependent.Select(e => e.Name).ToArray());
		}
	}
}
