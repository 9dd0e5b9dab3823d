/*
 * Checks two code generators against sample files copied beside the test assembly. A WSDL
 * description must yield a C# proxy class that has its operation, and a resource file must yield a
 * Basic class with one read-only String property for each entry.
 */
using System;
using System.IO;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class GeneratorTests {
		/// <summary>
		/// Builds the path from the folder of the test assembly's location, so the samples are read
		/// from the Data folder of the build output.
		/// </summary>
		static string Data(string name) { return Path.Combine(Path.GetDirectoryName(typeof(GeneratorTests).Assembly.Location), "Data", name); }

		[Fact]
		public void WsdlGivesAProxyWithTheOperation() {
			string code = new WsdlCodeGenerator().GenerateCodeFromFile(Data("Calculator.wsdl"), WsdlCodeGenerator.StrCSharp);
			Assert.Contains("namespace Data", code);
			Assert.Contains("class Calculator", code);
			Assert.Contains("public int Add(int a, int b)", code);
		}

		[Fact]
		public void ResXGivesAPropertyPerString() {
			string code = new ResXCodeGenerator().GenerateFromFile(Data("Strings.resx"), ResXCodeGenerator.StrBasic);
			Assert.Contains("Namespace Resources", code);
			Assert.Contains("Class Strings", code);
			Assert.Contains("ReadOnly Property Greeting() As String", code);
			Assert.Contains("ReadOnly Property Farewell() As String", code);
		}
	}
}
