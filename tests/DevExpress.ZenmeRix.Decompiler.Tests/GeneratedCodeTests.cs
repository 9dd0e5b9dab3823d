/*
 * Checks that generated code behaves like the sample it came from. Labels.Late is run directly,
 * and its result is compared with two generated versions. One is a parsed copy after the
 * inline-temps rule, and the other is InstructionProcessor's rebuild from the sample assembly's
 * metadata. Each version is compiled with Roslyn into a class of its own and invoked on the same
 * arguments.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;
using DevExpress.ZenmeRix.MetaData;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.CSharp;
using Microsoft.CodeAnalysis.Emit;
using Xunit;

namespace DevExpress.ZenmeRix.Decompiler.Tests {
	public class GeneratedCodeTests {
		/// <summary>The generated method compiled in a class of its own and run on the values.</summary>
		static object Run(string method, params object[] values) {
			// A fresh Guid makes each assembly name unique, so repeated loads in one process don't
			// clash; the only reference is the core library.
			CSharpCompilation compilation = CSharpCompilation.Create("Generated" + Guid.NewGuid().ToString("N"), new[] { CSharpSyntaxTree.ParseText("public class Generated { " + method + " }") },
				new[] { MetadataReference.CreateFromFile(typeof(object).Assembly.Location) }, new CSharpCompilationOptions(OutputKind.DynamicallyLinkedLibrary));
			using (MemoryStream stream = new MemoryStream()) {
				EmitResult result = compilation.Emit(stream);
				// On failure the message carries the method text and every diagnostic.
				Assert.True(result.Success, method + "\n" + string.Join("\n", result.Diagnostics));
				Type type = Assembly.Load(stream.ToArray()).GetType("Generated");
				// Takes the single method declared by Generated itself, skipping those inherited
				// from object, and invokes it on a new instance.
				return type.GetMethods().Single(m => m.DeclaringType == type).Invoke(Activator.CreateInstance(type), values);
			}
		}

		[Fact]
		public void CodeOfAnInlinedTempAndOfADecompiledMethodGivesTheOriginalsResult() {
			// "n" + "abc" is "nabc", 4 characters long, so original is 40 + 4 = 44.
			int original = new DecompilerSample.Labels().Late(40, "abc");
			SourceFile file = new SourceFile("Labels.cs");
			file.Parse("class Labels { public int Late(int total, string n) { string label = \"n\" + n; return total + label.Length; } }");
			SourceTreeNormalizer normalizer = new SourceTreeNormalizer();
			// The inline-temps rule alone is applied, so label's concatenation moves into the
			// return expression.
			normalizer.SetRules(new INormalizationRule[] { new InlineTempsNormalizationRule() });
			string inlined = new CodeGen().Generate((LanguageElement)normalizer.Translate(file.AllDescendants().OfType<Method>().Single()));
			Assert.Equal(original, Run(inlined, 40, "abc"));

			string path = typeof(DecompilerSample.Labels).Assembly.Location;
			IMethodInfo late = AssemblyResolver.Instance.LoadScopeFromFile(path).Module.GetType("DecompilerSample.Labels").FindMethod(m => m.Name == "Late");
			string decompiled = new CodeGen().Generate(new InstructionProcessor().GetMethod(late, ParserLanguageID.CSharp, path));
			Assert.Equal(original, Run(decompiled, 40, "abc"));
		}
	}
}
