/*
 * Tests the compact Lite element tree in six areas: a binary round trip through LiteDataWriter and
 * LiteDataReader, deep Clone, visitor traversal, base-type lookup through an external resolver,
 * members added while a type's members are released to a file cache, and the range a cloned
 * this-reference keeps. Pair builds the shared sample: a struct with a class-constrained type
 * parameter T, an IComparable<T> reference and a nested class Node.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class CompactElementTests {
		class NameCollector : IElementVisitor {
			public readonly List<string> Names = new List<string>();
			/// <summary>
			/// Records each element as type and name, then calls Accept so its children are visited
			/// in turn. An element with no name gives a trailing colon, as the constraint entry
			/// shows.
			/// </summary>
			public void Visit(IElement element) {
				Names.Add(element.ElementType + ":" + element.Name);
				element.Accept(this);
			}
		}

		/// <summary>A resolver of the element tree's contract (not the parser's own) that knows each type's bases.</summary>
		class BasesResolver : ISourceTreeResolver {
			public readonly Dictionary<ITypeElement, ITypeElement[]> Bases = new Dictionary<ITypeElement, ITypeElement[]>();
			/// <summary>
			/// Types missing from the map resolve to an empty array, so the lookup never returns
			/// null.
			/// </summary>
			public ITypeElement[] ResolveBaseTypes(ITypeElement type) { ITypeElement[] bases; return Bases.TryGetValue(type, out bases) ? bases : new ITypeElement[0]; }
			/// <summary>
			/// All bases are just the direct ones here, which is enough for the one-level chain
			/// from Circle to Shape.
			/// </summary>
			public ITypeElement[] ResolveAllBaseTypes(ITypeElement type) { return ResolveBaseTypes(type); }
			public IElement Resolve(IElement element) { return null; }
			public IElement ResolveExpression(IExpression expression) { return null; }
			public IElement ResolveType(IElement element) { return null; }
			public IElement ResolveType(IElement start, string fullTypeName) { return null; }
			public IElement ResolveCoreType(IElement start, string fullTypeName) { return null; }
			public IElement ResolveElementType(IElement element) { return null; }
			public IElement GetDeclaration(IElement element) { return null; }
			public IElement FindFirstDeclaration(IElement element) { return null; }
			public IElement FindLocalDeclaration(IElement reference) { return null; }
			public IElement ResolveSystemDelegateType(IElement start) { return null; }
			public IResolvingCache GetResolvingCache() { return null; }
			public void BeginResolve() { }
			public void EndResolve() { }
		}
		/// <summary>The file cache that gives a released type its stored members back.</summary>
		class StoredMembers : IFileCacheProvider {
			public IElementCollection LoadMembers(ICachedMemberType type) {
				// Whatever type asks, the store returns one variable named Radius, the member
				// added before release.
				return new IElementCollection { new LiteVariableDeclarationStatement("Radius", null) };
			}
		}

		/// <summary>
		/// The type reference added as a child is what PrimaryAncestor returns in the tests below,
		/// and Node becomes the only entry in Members.
		/// </summary>
		static LiteStructElement Pair() {
			LiteStructElement pair = new LiteStructElement("Pair");
			LiteTypeParameterElement t = new LiteTypeParameterElement("T");
			t.AddConstraint(new LiteClassTypeParameterConstraintElement());
			pair.AddTypeParameter(t);
			LiteSimpleTypeReferenceExpression comparable = new LiteSimpleTypeReferenceExpression("IComparable");
			comparable.AddTypeArgument(new LiteSimpleTypeReferenceExpression("T"));
			pair.AddChild(comparable);
			pair.AddChild(new LiteClassElement("Node"));
			return pair;
		}

		[Fact]
		public void CompactTypeIsWrittenAndReadBack() {
			// Element data and the name table go to separate streams. WriteTable runs after the
			// element is written, and on the way back ReadTable comes before Read.
			MemoryStream data = new MemoryStream(), table = new MemoryStream();
			using (LiteDataWriter writer = new LiteDataWriter(data, new BinaryWriter(table))) {
				LiteElement.Write(writer, Pair());
				writer.WriteTable();
			}
			LiteStructElement read;
			using (LiteDataReader reader = new LiteDataReader(new MemoryStream(data.ToArray()), new BinaryReader(new MemoryStream(table.ToArray())))) {
				reader.ReadTable();
				read = (LiteStructElement)LiteElement.Read(reader);
			}

			Assert.Equal("Pair", read.Name);
			Assert.Equal("IComparable<T>", read.PrimaryAncestor.FullSignature);
			ITypeParameter t = read.TypeParameters[0];
			Assert.Equal("T", t.Name);
			Assert.IsType<LiteClassTypeParameterConstraintElement>(t.Constraints[0]);
			Assert.Equal(new[] { "Node" }, read.Members.Cast<IMemberElement>().Select(m => m.Name));
			// The read member's parent is the read struct itself, so parent links are rebuilt on
			// reading.
			Assert.Same(read, read.Members[0].Parent);
		}

		[Fact]
		public void CloneIsDeepAndVisitorSeesEveryPart() {
			LiteStructElement pair = Pair();
			// Adding Leaf to the clone leaves pair with one member, and the clone gets its own
			// ancestor reference whose parent is the clone.
			LiteStructElement clone = (LiteStructElement)pair.Clone();
			clone.AddChild(new LiteClassElement("Leaf"));
			Assert.Equal(1, pair.Members.Count);
			Assert.Equal(2, clone.Members.Count);
			Assert.NotSame(pair.PrimaryAncestor, clone.PrimaryAncestor);
			Assert.Same(clone, clone.PrimaryAncestor.Parent);

			NameCollector visitor = new NameCollector();
			((IElement)pair).Accept(visitor);
			Assert.Equal(new[] { "TypeParameter:T", "ClassTypeParameterConstraint:", "TypeReferenceExpression:IComparable", "TypeReferenceExpression:T", "Class:Node" }, visitor.Names);
		}

		[Fact]
		public void DescentByNameAsksTheGivenResolver() {
			LiteClassElement shape = new LiteClassElement("Shape"), circle = new LiteClassElement("Circle");
			BasesResolver resolver = new BasesResolver();
			// Only circle has an entry, so its one base is Shape; lookups by name find Shape and
			// do not find Square.
			resolver.Bases[circle] = new ITypeElement[] { shape };
			Assert.True(circle.DescendsFrom(resolver, "Shape"));
			Assert.True(circle.Is(resolver, "Shape"));
			Assert.False(circle.DescendsFrom(resolver, "Square"));
		}

		[Fact]
		public void MembersAddedWhileMembersAreReleasedAreKept() {
			LiteClassElement shape = new LiteClassElement("Shape");
			shape.AddMember(new LiteVariableDeclarationStatement("Radius", null));
			// The manager ties the type to StoredMembers before ReleaseMembers, so released
			// members can be loaded back from there.
			shape.RegisterManager(new TypeMembersManager(new StoredMembers()));
			((ICachedMemberType)shape).ReleaseMembers();
			bool onDemand = ProjectSourceModelCache.LoadMembersOnDemand;
			// The global on-demand flag is saved and restored in finally so other tests see its
			// old value.
			ProjectSourceModelCache.LoadMembersOnDemand = true;
			try {
				shape.AddMember(new LiteClassElement("Corner"));
				shape.AddMember(new LiteVariableDeclarationStatement("Area", null));
				// Expected order: Corner, added first after release, then Radius from the store,
				// then Area.
				Assert.Equal(new[] { "Corner", "Radius", "Area" }, shape.Members.Cast<IMemberElement>().Select(m => m.Name));
			}
			finally {
				ProjectSourceModelCache.LoadMembersOnDemand = onDemand;
			}
		}

		[Fact]
		public void ACloneOfAThisReferenceKeepsItsRange() {
			LiteThisReferenceExpression self = new LiteThisReferenceExpression("this");
			// The same range is passed twice to AddLocation, and the clone must report it
			// unchanged as FirstRange.
			self.AddLocation(new SourceFile("A.cs"), new SourceRange(3, 9, 3, 13), new SourceRange(3, 9, 3, 13));
			IElement clone = self.Clone();
			Assert.Equal("this", clone.Name);
			Assert.Equal(new SourceRange(3, 9, 3, 13), (SourceRange)clone.FirstRange);
		}
	}
}
