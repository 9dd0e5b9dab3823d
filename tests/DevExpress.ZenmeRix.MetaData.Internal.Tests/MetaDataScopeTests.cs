/*
 * Opens the sample assembly and two framework assemblies found in the GAC through ScopeManager,
 * then checks what a scope exposes. That covers identity, raw tables, members, method bodies,
 * signatures, attributes, friend assemblies and reloading. FromFile called with the same path and
 * options gives back the same scope, so each use of Sample reuses one open scope. Full loads
 * references as well as internal and private elements; ScopeOptions.None leaves private members
 * out.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.ZenmeRix.AssemblyResolver;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Signatures;
using Xunit;

namespace DevExpress.ZenmeRix.MetaData.Internal.Tests {
	public class MetaDataScopeTests {
		/// <summary>
		/// MetaDataSample.dll is looked for beside the test assembly.
		/// </summary>
		static string SamplePath { get { return Path.Combine(Path.GetDirectoryName(typeof(MetaDataScopeTests).Assembly.Location), "MetaDataSample.dll"); } }
		/// <summary>
		/// Resolved from the GAC by full strong name. The reload test also copies this file over
		/// the sample to stand for a changed file.
		/// </summary>
		static string SystemPath { get { return Resolver.FindAssemblyInGac("System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"); } }
		static string WindowsBasePath { get { return Resolver.FindAssemblyInGac("WindowsBase, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"); } }
		const ScopeOptions Full = ScopeOptions.LoadAssemblyReferences | ScopeOptions.LoadInternalElements | ScopeOptions.LoadPrivateElements;
		static IMetaDataScope Sample { get { return ScopeManager.FromFile(SamplePath, Full); } }
		static ITypeInfo Shape { get { return Sample.Module.GetType("MetaDataSample.Shape"); } }
		static IMethodInfo Method(ITypeInfo type, string name) {
			return type.FindMethod(m => m.Name == name);
		}

		[Fact]
		public void OpensAScopeFromAFileWithItsAssemblyAndModule() {
			IMetaDataScope scope = Sample;
			Assert.Equal("MetaDataSample", scope.Assembly.Name);
			Assert.Equal("MetaDataSample.dll", scope.Module.Name);
			Assert.Same(scope, ScopeManager.FromFile(SamplePath, Full));
			// A path with no file behind it gives null rather than throwing.
			Assert.Null(ScopeManager.FromFile(SamplePath + ".missing", ScopeOptions.None));
			IMetaDataScope publicScope = ScopeManager.FromFile(SamplePath, ScopeOptions.None);
			ITypeInfo shape = publicScope.Module.GetType("MetaDataSample.Shape");
			// Without the private option, the private field _Name is absent while the public
			// Describe remains.
			Assert.DoesNotContain(shape.Fields, f => f.Name == "_Name");
			Assert.Contains(shape.Methods, m => m.Name == "Describe");
			// from the file's bytes (the scope class is internal: the add-in's own use)
			Type scopeType = typeof(ScopeManager).Assembly.GetType("DevExpress.ZenmeRix.MetaData.Internal.MetaDataScope");
			// Built by reflection from the file's bytes as a list. With Full, this scope sees the
			// private field too.
			IMetaDataScope fromBytes = (IMetaDataScope)Activator.CreateInstance(scopeType, File.ReadAllBytes(SamplePath).ToList(), null, Full, false);
			Assert.Equal("MetaDataSample", fromBytes.Assembly.Name);
			Assert.Contains(fromBytes.Module.GetType("MetaDataSample.Shape").Fields, f => f.Name == "_Name");
		}
		[Fact]
		public void ReadsTheTablesRowByRow() {
			IMetaDataTable typeDefs = Sample.GetTable(MetaDataTableType.TypeDef);
			Assert.Equal(Sample.Module.Types.Length, typeDefs.Rows.Length);
			// A metadata token keeps the table number in its top byte, 0x02 for TypeDef, and a
			// 1-based row in the rest, so zero-based Rows[1] is row 2.
			Assert.Equal(0x02000002u, typeDefs.Rows[1].Token);
			Assert.Equal(45, Sample.Tables.Length);
		}
		[Fact]
		public void ReadsTheIdentityOfAFrameworkAssembly() {
			IMetaDataScope scope = ScopeManager.FromFile(SystemPath, Full);
			Assert.Equal("System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089", scope.Assembly.FullName);
			Assert.Contains(scope.Module.AssemblyReferences, r => r.Name == "mscorlib");
			Assert.Equal("1.2.3.4", Sample.Assembly.Version.ToString());
		}
		[Fact]
		public void ListsATypesMembers() {
			ITypeInfo shape = Shape;
			// Fields come in declaration order and include the compiler-made ones: the field
			// behind the Changed event and the backing field of the auto-property Width.
			Assert.Equal(new[] { "Sides", "_Name", "Changed", "<Width>k__BackingField" }, shape.Fields.Select(f => f.Name).ToArray());
			Assert.Equal(4, shape.Fields[0].Value);
			// Display text is accepted either with or without parameter names.
			Assert.Contains(shape.Methods, m => m.GetDisplayText() == "Clamp(Int32 value, Int32 min, Int32 max) : Int32" || m.GetDisplayText() == "Clamp(Int32, Int32, Int32) : Int32");
			Assert.Equal("get_Width", shape.FindProperty(p => p.Name == "Width").GetMethod.Name);
			Assert.Equal("add_Changed", shape.Events[0].AddMethod.Name);
			Assert.Equal("MetaDataSample.IShape", shape.Interfaces[0].FullName);
			ITypeInfo inner = Sample.Module.GetType("MetaDataSample.Shape.Inner");
			Assert.True(inner.IsNested);
			Assert.Same(shape, inner.ParentType);
			Assert.True(Sample.Module.GetType("MetaDataSample.Point").IsValueType);
			Assert.True(Sample.Module.GetType("MetaDataSample.Color").IsEnum);
		}
		[Fact]
		public void FindsTypesHereAndInReferencedAssemblies() {
			// List`1 is not in the sample, so it is found in a referenced assembly, which Full
			// allows to load.
			ITypeInfo found = Sample.FindType("System.Collections.Generic.List`1");
			Assert.NotNull(found);
			Assert.Equal("mscorlib", found.Assembly.Name);
			Assert.Equal("System.Object", Shape.BaseType.FullName);
			Assert.True(Shape.BaseType.Resolve().Methods.Any(m => m.Name == "ToString"));
			Assert.Null(Sample.FindType("MetaDataSample.Missing"));
		}
		[Fact]
		public void QueriesTheModule() {
			ITypeInfo[] enums = Sample.Module.FindAllTypes(t => t.IsEnum);
			Assert.Equal(new[] { "Color" }, enums.Select(t => t.Name).ToArray());
			// Hidden is internal: a plain lookup misses it, while matching with Assembly set finds
			// it.
			Assert.Null(Sample.Module.GetType("MetaDataSample.Hidden"));
			Assert.NotNull(Sample.Module.GetType("MetaDataSample.Hidden", new TypeMatchOptions { Assembly = true }));
			Assert.Equal("libc", Method(Shape, "GetProcessId").GetImportScope());
			Assert.True(Method(Shape, "GetProcessId").IsPInvokeImpl);
		}
		[Fact]
		public void ReadsAMethodBody() {
			IMethodInfo describe = Method(Shape, "Describe");
			// Describe is an instance method, so argument 0 is this, and its first instruction
			// loads value, which is argument 1.
			Assert.Equal(InstructionType.Ldarg_1, describe.Instructions[0].InstructionType);
			Assert.Contains(describe.Instructions, i => i.InstructionType == InstructionType.Callvirt && ((IMetaDataInfo)i.Argument).Name == "ToString");
			Assert.Contains(describe.Instructions, i => i.InstructionType == InstructionType.Ldstr && (string)i.Argument == "null");
			Assert.Contains(describe.Handlers, h => h.Type == ExceptionHandlerType.Exception && h.ClassName == "System.NullReferenceException");
			Assert.Contains(describe.Handlers, h => h.Type == ExceptionHandlerType.Finally);
			IMethodInfo sum = Method(Shape, "Sum");
			Assert.Contains(sum.LocalVariables, l => ((ILocalVariable)l).Type.FullName == "System.Int32");
			// Each instruction must start where the one before it ended, and the sizes must add up
			// to the body length, so decoding covers every byte with no gap or overlap.
			int offset = 0;
			foreach (Instruction instruction in sum.Instructions) {
				Assert.Equal(offset, instruction.Offset);
				offset += instruction.InstructionSize;
			}
			Assert.Equal(sum.MethodBody.Length, offset);
		}
		[Fact]
		public void DecodesSignaturesAttributesAndConstants() {
			IMethodInfo clamp = Method(Shape, "Clamp");
			// max's default of 10 is read as the parameter's constant and marks the parameter
			// optional.
			Assert.Equal(10, clamp.Parameters[2].Value);
			Assert.True(clamp.Parameters[2].IsOptional);
			IMethodInfo first = Method(Shape, "First");
			Assert.True(first.IsGeneric);
			Assert.Equal("T", first.ReturnType.Name);
			Assert.Equal("System.Collections.Generic.IList`1", first.Parameters[0].Type.GenericDefinition.FullName);
			ICustomAttributeInfo obsolete = Shape.GetCustomAttributes(false).Single(a => a.Name == "System.ObsoleteAttribute");
			Assert.Equal(new object[] { "Use Square", false }, obsolete.Arguments.Select(a => a.Value).ToArray());
			// StructLayout is kept in the type's layout flags rather than as a custom attribute,
			// so it is not listed here.
			ICustomAttributeInfo layout = Sample.Module.GetType("MetaDataSample.Point").GetCustomAttributes(false).SingleOrDefault(a => a.Name == "System.Runtime.InteropServices.StructLayoutAttribute");
			Assert.Null(layout);
		}
		[Fact]
		public void ACalledGenericMethodsInstantiationIsNoDefinition() {
			// Single fails unless FirstNumber has exactly one call, and that call goes to First
			// with T bound to int.
			IMethodInfo called = (IMethodInfo)Method(Shape, "FirstNumber").Instructions.Single(i => i.InstructionType == InstructionType.Call || i.InstructionType == InstructionType.Callvirt).Argument;
			Assert.Equal("First", called.Name);
			Assert.Equal(new[] { "System.Int32" }, called.GenericArguments.Select(t => t.FullName).ToArray());
			Assert.True(called.IsGeneric);
			Assert.False(called.IsGenericDefinition);
		}
		[Fact]
		public void KeepsTheFriendAssemblies() {
			IMetaDataScope scope = ScopeManager.FromFile(SamplePath, ScopeOptions.None);
			// Friend names are read from InternalsVisibleTo even with no options set.
			Assert.Equal(new[] { "MetaDataSample.Friend" }, scope.FriendAssemblyNames);
			Assert.NotNull(scope.Module.GetType("MetaDataSample.Hidden", new TypeMatchOptions { Assembly = true }));
		}
		[Fact]
		public void KeepsTheFriendAssembliesAndXmlNamespacesOfAScopeWithInternals() {
			IMetaDataScope sample = ScopeManager.FromFile(SamplePath, Full);
			Assert.Equal(new[] { "MetaDataSample.Friend" }, sample.FriendAssemblyNames);
			IMetaDataScope windowsBase = ScopeManager.FromFile(WindowsBasePath, Full);
			// WindowsBase maps XAML XML namespaces to CLR namespaces. The presentation URI
			// includes System.Windows, and the XAML URI maps to System.Windows.Markup alone.
			Assert.Contains("System.Windows", windowsBase.XmlNamespaces.GetNamespaces("http://schemas.microsoft.com/winfx/2006/xaml/presentation"));
			Assert.Equal(new[] { "System.Windows.Markup" }, windowsBase.XmlNamespaces.GetNamespaces("http://schemas.microsoft.com/winfx/2006/xaml"));
		}
		[Fact]
		public void ReloadsOnlyWhenTheFileChanged() {
			// A uniquely named copy is used, so overwriting it leaves the sample file untouched.
			string copy = Path.Combine(Path.GetTempPath(), "MetaDataSample." + Guid.NewGuid().ToString("N") + ".dll");
			File.Copy(SamplePath, copy);
			try {
				IMetaDataScope scope = ScopeManager.FromFile(copy, Full);
				Assert.Equal("MetaDataSample", scope.Assembly.Name);
				Assert.False(scope.ReloadIfModified());
				// Overwriting the copy with another assembly makes the next ReloadIfModified
				// return true, after which the scope describes System.
				File.Copy(SystemPath, copy, true);
				Assert.True(scope.ReloadIfModified());
				Assert.Equal("System", scope.Assembly.Name);
				scope.Close(true);
				Assert.DoesNotContain(scope, ScopeManager.OpenScopes);
			} finally {
				File.Delete(copy);
			}
		}
	}
}
