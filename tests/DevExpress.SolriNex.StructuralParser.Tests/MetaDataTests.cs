/*
 * Reads the Gauge type back out of the compiled test assembly's metadata and checks what the
 * metadata helpers build from it. GaugeInfo opens a metadata scope on the assembly file and looks
 * the type up by its full name. One test then builds a whole TypeDeclaration, adding one element
 * per member, and renders it as C#. The other tests build compact member elements and inspect
 * their types, parameters and assembly cookies directly. Gauge's members cover a constant, a
 * nested generic field, an event, a property, a generic static method, an out parameter and a
 * virtual method.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ZenmeRix.MetaData;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	/// <summary>A type whose declarations the test reads from this assembly's metadata.</summary>
	[Description("gauge")]
	public class Gauge : IComparable<Gauge> {
		public const int Scale = 10;
		public Dictionary<string, List<int>> Marks = new Dictionary<string, List<int>>();
		public event EventHandler Changed;
		public int Level { get; set; }
		public static T Clamp<T>(T value, T min, T max) where T : IComparable<T> { return value.CompareTo(min) < 0 ? min : value.CompareTo(max) > 0 ? max : value; }
		public virtual bool TryRead(string text, out int level) { return int.TryParse(text, out level); }
		public int CompareTo(Gauge other) { return Level.CompareTo(other.Level); }
		protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
	}

	public class MetaDataTests {
		static ITypeInfo GaugeInfo() {
			// The scope is opened on the file the runtime loaded this assembly from, so the
			// metadata read is that of the Gauge compiled above.
			IMetaDataScope scope = ScopeManager.FromFile(typeof(Gauge).Assembly.Location, ScopeOptions.None);
			return scope.Module.GetType(typeof(Gauge).FullName);
		}

		[Fact]
		public void DeclarationsOfATypeAreReadFromItsAssembly() {
			ITypeInfo info = GaugeInfo();
			TypeDeclaration type = (TypeDeclaration)MetaDataHelper.GetTypeDeclaration(info);
			// Property accessors and event add/remove methods are left out of the methods, so that
			// they are not rendered a second time as plain methods next to their property and
			// event.
			foreach (IMemberInfo member in info.Fields.Cast<IMemberInfo>().Concat(info.Properties).Concat(info.Events).Concat(info.Methods.Where(m => !m.IsPropertyGetter && !m.IsPropertySetter && !m.IsEventAddOn && !m.IsEventRemoveOn)))
				type.AddNode(MetaDataHelper.GetLanguageElement(member));
			string code = ParserServices.LanguageService.GenerateElement(type);
			Assert.Contains("public class Gauge : System.IComparable<DevExpress.SolriNex.StructuralParser.Tests.Gauge>", code);
			Assert.Contains("public const System.Int32 Scale = 10;", code);
			Assert.Contains("public System.Collections.Generic.Dictionary<System.String,System.Collections.Generic.List<System.Int32>> Marks;", code);
			Assert.Contains("public static T Clamp<T>(T value, T min, T max)", code);
			Assert.Contains("public virtual System.Boolean TryRead(System.String text, out System.Int32 level)", code);
			Assert.Contains("public event System.EventHandler Changed", code);
			// The property's accessors come out with empty bodies, so only the shape is matched,
			// allowing any whitespace between the tokens.
			Assert.Matches(@"public System.Int32 Level\s+\{\s+get\s+\{\s+\}\s+set", code);
		}

		[Fact]
		public void CompactMembersAreBuiltFromMetaData() {
			IMethodInfo tryRead = GaugeInfo().FindMethod(m => m.Name == "TryRead");
			IMethodElement method = (IMethodElement)MetaDataHelper.BuildMember(tryRead);
			// A member built from metadata is marked as coming from a referenced assembly, and its
			// types are written as full CLR names such as System.Boolean, not as C# keywords.
			Assert.True(method.InReferencedAssembly);
			Assert.Equal("System.Boolean", method.MemberType);
			Assert.Equal(new[] { "text", "level" }, method.Parameters.Cast<IParameterElement>().Select(p => p.Name).ToArray());
			Assert.Equal(ArgumentDirection.Out, method.Parameters[1].Direction);
			Assert.Equal("System.Int32", method.Parameters[1].Type.FullSignature);
			Assert.True(method.IsVirtual);
		}

		[Fact]
		public void CompactTypeReferencesKnowTheAssemblyOfTheirType() {
			ITypeInfo gauge = GaugeInfo();
			IMethodElement compareTo = (IMethodElement)MetaDataHelper.BuildMember(gauge.FindMethod(m => m.Name == "CompareTo"));
			LiteMetaDataTypeReferenceExpression other = (LiteMetaDataTypeReferenceExpression)compareTo.Parameters[0].Type;
			Assert.Equal("DevExpress.SolriNex.StructuralParser.Tests.Gauge", other.FullSignature);
			// The type reference carries the cookie the assembly reference manager gives to
			// Gauge's assembly name, so asking the manager again for that name must return the
			// same value.
			Assert.Equal(AssemblyReferenceManager.Instance.GetAssemblyModelCookie(gauge.Assembly.Name), other.TypeAssemblyCookie);
		}
	}
}
