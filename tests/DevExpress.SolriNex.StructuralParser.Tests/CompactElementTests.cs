using System.Collections.Generic;
using System.IO;
using System.Linq;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class CompactElementTests {
		class NameCollector : IElementVisitor {
			public readonly List<string> Names = new List<string>();
			public void Visit(IElement element) {
				Names.Add(element.ElementType + ":" + element.Name);
				element.Accept(this);
			}
		}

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
			Assert.Same(read, read.Members[0].Parent);
		}

		[Fact]
		public void CloneIsDeepAndVisitorSeesEveryPart() {
			LiteStructElement pair = Pair();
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
		public void ACloneOfAThisReferenceKeepsItsRange() {
			LiteThisReferenceExpression self = new LiteThisReferenceExpression("this");
			self.AddLocation(new SourceFile("A.cs"), new SourceRange(3, 9, 3, 13), new SourceRange(3, 9, 3, 13));
			IElement clone = self.Clone();
			Assert.Equal("this", clone.Name);
			Assert.Equal(new SourceRange(3, 9, 3, 13), (SourceRange)clone.FirstRange);
		}
	}
}
