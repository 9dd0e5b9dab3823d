using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.MetaData;
using Xunit;

namespace DevExpress.ZenmeRix.Decompiler.Tests {
	/// <summary>The decompiler on the sample assembly built from Sample/ (a debug build, as a decompiled assembly usually is) and on the core library.</summary>
	public class DecompilerTests {
		static string SamplePath { get { return Path.Combine(Path.GetDirectoryName(typeof(DecompilerTests).Assembly.Location), "DecompilerSample.dll"); } }
		static string CorePath { get { return typeof(string).Assembly.Location; } }
		/// <summary>
		/// Asks the resolver singleton to load a metadata scope from the file on every call, then
		/// looks the type up by its full name in that scope's module.
		/// </summary>
		static ITypeInfo Type(string path, string name) { return AssemblyResolver.Instance.LoadScopeFromFile(path).Module.GetType(name); }
		static ITypeInfo Gauge { get { return Type(SamplePath, "DecompilerSample.Gauge"); } }
		/// <summary>
		/// Each method name in the sample Gauge appears once, so the name alone picks the method.
		/// </summary>
		static IMethodInfo Method(string name) { return Gauge.FindMethod(m => m.Name == name); }
		static string Code(LanguageElement element) { return new CodeGen().Generate(element); }
		/// <summary>
		/// Passes SamplePath as the assembly path, so every rebuilt method here comes from the
		/// sample assembly.
		/// </summary>
		static string Decompile(string name) { return Code(new InstructionProcessor().GetMethod(Method(name), ParserLanguageID.CSharp, SamplePath)); }
		/// <summary>
		/// Splits on spaces, tabs and line breaks, drops empty pieces and joins with single spaces,
		/// so assertions don't depend on CodeGen's layout; "a\n\t{  b" becomes "a { b".
		/// </summary>
		static string Flat(string code) { return string.Join(" ", code.Split(new[] { ' ', '\t', '\r', '\n' }, StringSplitOptions.RemoveEmptyEntries)); }
		/// <summary>
		/// The file gets a bare name and no project, unlike the first test's file, which is wired
		/// to a project with a reference.
		/// </summary>
		static SourceFile Parse(string code) {
			SourceFile file = new SourceFile("Client.cs");
			file.Parse(code);
			return file;
		}

		// An element of a referenced assembly, as the resolver finds it, decompiled into a compact element
		[Fact]
		public void AReferencedAssemblysMethodIsDecompiledFromItsElement() {
			string folder = Path.Combine(Path.GetTempPath(), "decompiler-client");
			ProjectElement project = new ProjectElement("Client", Path.Combine(folder, "Client.csproj"));
			// FilePath on the reference is what lets the resolver reach the sample's metadata from
			// the parsed client code.
			project.AssemblyReferences.Add(new AssemblyReference("DecompilerSample") { FilePath = SamplePath });
			SourceFile file = new SourceFile(Path.Combine(folder, "Client.cs"));
			file.SetProject(project);
			project.AddNode(file);
			file.Parse("class Client { int Run(DecompilerSample.Gauge gauge) { return gauge.Count(10); } }");
			// The client source holds exactly one call, gauge.Count(10), so Single cannot fail on
			// a second match.
			MethodCallExpression call = file.AllDescendants().OfType<MethodCallExpression>().Single();
			IElement count = new SourceTreeResolver().GetDeclaration(call);
			Assert.True(count.InReferencedAssembly);
			Assert.Equal(SamplePath, count.GetAssemblyFilePath());

			IElement decompiled = DecompilerHelper.DecompileElement(count, new DecompilerCache());
			Assert.IsAssignableFrom<LiteElement>(decompiled);
			Assert.Equal(LanguageElementType.Method, decompiled.ElementType);
			// Three nodes, matching the three statements in the expected text: the declaration,
			// the while loop and the return.
			Assert.Equal(3, decompiled.Nodes.Count);
			// The sample's local named count comes back named result, and the loop body comes back
			// with the same addition.
			Assert.Equal("public System.Int32 Count(System.Int32 limit) { System.Int32 result = 0; while (result < limit) { result = result + 2; } return result; }", Flat(Code(((LiteElement)decompiled).ToLanguageElement())));
		}

		// Members read from metadata and decompiled into structured statements
		[Fact]
		public void MethodsAreDecompiledIntoStructuredStatements() {
			// The sample's sum += values[i] comes back as an explicit addition, and the local
			// named sum is renamed result; i keeps its name.
			Assert.Equal("public System.Int32 Sum(System.Int32[] values) { System.Int32 result = 0; for (System.Int32 i = 0; i < values.Length; i++) { result = result + values[i]; } return result; }", Flat(Decompile("Sum")));
			// The local named text comes back named str, after its type.
			Assert.Contains("System.String str; if (level <= 10) { str = \"low\"; } else { str = \"high\"; } return str.ToUpper();", Flat(Decompile("Grade")));
			Assert.Contains("while (result < limit) { result = result + 2; }", Flat(Decompile("Count")));
			Assert.Contains("do { n = n / 2; } while (n > 10);", Flat(Decompile("Halve")));
			// The enumerator loop over Marks is rebuilt as a foreach whose element is named
			// current.
			Assert.Contains("foreach (System.Int32 current in this.Marks) { result = result + current; }", Flat(Decompile("Total")));
			// The switch's default case is expected as the statement after the switch, not as a
			// default label.
			Assert.Contains("switch (code) { case 1: return \"one\"; case 2: return \"two\"; case 3: return \"three\"; } return \"many\";", Flat(Decompile("Name")));
			Assert.Contains("try { return System.Int32.Parse(text); } catch (System.FormatException) { return -1; }", Flat(Decompile("Parse")));
			Assert.Contains("finally { this._Level++; }", Flat(Decompile("Guarded")));
			Assert.Contains("return a > b ? a : b;", Flat(Decompile("Max")));
			Assert.Contains("return value >= low && value <= high;", Flat(Decompile("Between")));
		}
		[Fact]
		public void ConcatenatedPartsKeepTheirOrder() {
			// The sample fills a three-element array and calls string.Concat; the expected text
			// keeps a, "-" and b in that order, with the tail grouped in parentheses.
			Assert.Contains("return a + (\"-\" + b);", Flat(Decompile("Joined")));
		}
		[Fact]
		public void ForLoopInitializersKeepTheirOrder() {
			// j's initializer reads i, so i = 0 must come first; j comes back named i2, and both
			// increments stay in order.
			Assert.Contains("for (i = 0, i2 = i + 3; i < n; i++, i2++)", Flat(Decompile("Pairs")));
		}
		[Fact]
		public void AValueTypeParametersAddressIsPassedAsRefOrOut() {
			// Read passes the address of its own value parameter to TryParse; Bump passes n by ref
			// to the static Add, which is shown qualified by its type.
			Assert.Contains("return System.Int32.TryParse(text, out value);", Flat(Decompile("Read")));
			Assert.Contains("DecompilerSample.Gauge.Add(ref n);", Flat(Decompile("Bump")));
		}
		[Fact]
		public void AFieldsAddressIsPassedAsRefOrOut() {
			Assert.Contains("return System.Int32.TryParse(text, out this._Level);", Flat(Decompile("ReadLevel")));
			// Text<T> calls ToString on a generic parameter; the expected text is a plain call
			// with no cast or box.
			Assert.Contains("return item.ToString();", Flat(Decompile("Text")));
		}
		[Fact]
		public void PropertiesAndEventsAreDecompiledWithTheirAccessors() {
			string level = Flat(Code(new InstructionProcessor().GetProperty(Gauge.Properties.Single(p => p.Name == "Level"), ParserLanguageID.CSharp, SamplePath)));
			// The sample's "if (Changed != null) raise" is expected in inverted form, as an early
			// return when Changed is null, followed by the call.
			Assert.Equal("public System.Int32 Level { get { return this._Level; } set { this._Level = value; if (this.Changed == null) { return; } this.Changed(this, System.EventArgs.Empty); } }", level);
			string changed = Flat(Code(new InstructionProcessor().GetEvent(Gauge.Events.Single(e => e.Name == "Changed"), ParserLanguageID.CSharp, SamplePath)));
			Assert.StartsWith("public event System.EventHandler Changed { add {", changed);
			Assert.Contains("System.Delegate.Combine(", changed);
			Assert.Contains("remove {", changed);
			Assert.Contains("System.Delegate.Remove(", changed);
			// Only fragments of the event's accessors are asserted: the Delegate.Combine and
			// Delegate.Remove calls and a CompareExchange on the backing field.
			Assert.Contains("System.Threading.Interlocked.CompareExchange<System.EventHandler>(ref this.Changed, ", changed);
		}
		[Fact]
		public void AFrameworkMethodIsDecompiled() {
			// CorePath is the assembly holding System.String, so a framework body is rebuilt here;
			// only its signature and a few fragments are asserted.
			IMethodInfo method = Type(CorePath, "System.String").FindMethod(m => m.Name == "IsNullOrWhiteSpace");
			string code = Flat(Code(new InstructionProcessor().GetMethod(method, ParserLanguageID.CSharp, CorePath)));
			Assert.StartsWith("public static System.Boolean IsNullOrWhiteSpace(System.String value) {", code);
			Assert.Contains("System.Char.IsWhiteSpace(value[", code);
			Assert.Contains("return false;", code);
		}

		// The instructions as flat statements, before they are structured
		[Fact]
		public void InstructionsAreTranslatedIntoFlatStatements() {
			InstructionProcessor processor = new InstructionProcessor();
			// ProcessInstructions stops before structuring, so the result still holds gotos,
			// labels and numbered variables.
			LanguageElementCollection statements = processor.ProcessInstructions(Method("Count"), ParserLanguageID.CSharp);
			Assert.Empty(processor.UnhandledInstructions);
			// The locals come out named var_ plus their index, three of them for Count.
			Assert.Equal(new[] { "var_0", "var_1", "var_2" }, processor.Variables.Select(v => v.Name).ToArray());
			Assert.Contains(statements.Cast<LanguageElement>(), e => e is Goto);
			If test = statements.OfType<If>().Single();
			// The assignment just before the single If writes var_1.
			Assert.Equal("var_1", Code(((Assignment)statements.Cast<LanguageElement>().ElementAt(statements.IndexOf(test) - 1)).LeftSide));
			// The If's first node is a Goto, as a conditional branch is before structuring.
			Assert.IsType<Goto>(test.Nodes[0]);
			// The flat list ends with the label named EndOfMethod.
			Assert.Equal("EndOfMethod", ((Label)statements.Cast<LanguageElement>().Last()).Name);
			// a copy of an expression is a reference to the same declaration
			ElementReferenceExpression reference = statements.OfType<Assignment>().First().LeftSide as ElementReferenceExpression;
			Expression copy = processor.SmartClone(reference) as Expression;
			// Both the reference and its SmartClone copy resolve through processor.Cache to the
			// same declaration object.
			Assert.Same(processor.Cache.GetDeclaration(reference), processor.Cache.GetDeclaration(copy));
		}

		// The references of a decompiled method mapped to metadata, and those of the same method parsed again
		[Fact]
		public void ReferencesMapToMetaData() {
			InstructionProcessor processor = new InstructionProcessor();
			LanguageElement join = processor.GetMethod(Method("Join"), ParserLanguageID.CSharp, SamplePath);
			// GetReferenceCache maps each reference in the rebuilt Join to its metadata, so the
			// reference named Append points at StringBuilder's method.
			Dictionary<ReferenceExpressionBase, IMetaDataInfo> cache = processor.GetReferenceCache();
			Assert.Contains(cache, pair => pair.Key.Name == "Append" && ((IMethodInfo)pair.Value).ParentType.FullName == "System.Text.StringBuilder");
			// The rebuilt text is wrapped in a class Gauge and parsed again, giving a new tree
			// with no metadata attached.
			SourceFile file = Parse("class Gauge { " + Code(join) + " }");
			Method parsed = file.AllDescendants().OfType<Method>().Single();
			// With the parsed method as argument, GetReferenceCache maps that tree's references
			// too, and the Append reference must lie inside parsed.
			Dictionary<ReferenceExpressionBase, IMetaDataInfo> parsedCache = processor.GetReferenceCache(parsed);
			Assert.Contains(parsedCache, pair => pair.Key.Name == "Append" && pair.Key.IsParentedBy(parsed) && pair.Value is IMethodInfo);
		}

		// Conditions simplified by the logical rules (the simplifier is internal: the decompiler's own use)
		static string Simplify(string condition) {
			Method method = Parse("class C { bool M(bool a, bool b, bool c) { return " + condition + "; } }").AllDescendants().OfType<Method>().Single();
			// The simplifier is internal, so it is found by its full name and its static
			// Simplify(Expression, InstructionProcessor) is invoked with a null target.
			Type simplifier = typeof(InstructionProcessor).Assembly.GetType("DevExpress.ZenmeRix.Decompiler.LogicalExpressionSimplifier");
			object result = simplifier.GetMethod("Simplify", new[] { typeof(Expression), typeof(InstructionProcessor) }).Invoke(null, new object[] { ((Return)method.Nodes[0]).Expression, new InstructionProcessor() });
			return Code((Expression)result);
		}
		[Fact]
		public void ConditionsAreSimplified() {
			// The rules in order: absorption, factoring out a common term, idempotence,
			// complement, identity and double negation.
			Assert.Equal("a", Simplify("a || a && b"));
			Assert.Equal("a && (b || c)", Simplify("a && b || a && c"));
			Assert.Equal("a", Simplify("a && a"));
			Assert.Equal("true", Simplify("a || !a"));
			Assert.Equal("a", Simplify("a && true"));
			Assert.Equal("b", Simplify("!!b"));
		}

		[Fact]
		public void ComparisonsWithSwappedSidesAreNotNegations() {
			// b < a is not the negation of a < b, since both are false when a equals b, so no
			// complement rule may apply and the text must come back unchanged.
			Assert.Equal("a < b || b < a", Simplify("a < b || b < a"));
		}
		[Fact]
		public void AbsorptionKeepsTheChainsOtherTerms() {
			// a && b || a && !b && c factors to a && (b || !b && c), and then to a && (b || c),
			// while d stays in front; the second line reduces b && (a || !a && c && d) the same
			// way, to b && (a || c && d).
			Assert.Equal("d || (a && (b || c))", Simplify("d || a && b || a && !b && c"));
			Assert.Equal("b && (a || (c && d))", Simplify("a && b || !a && b && c && d"));
		}

		// Metadata matched with elements, type names put in the language's words
		[Fact]
		public void MetaDataMatchesElementsAndTypeNamesAreSimplified() {
			// The parsed class has two Count overloads; First takes the int one, which matches the
			// sample's Count(int).
			Method count = Parse("namespace DecompilerSample { public class Gauge { public int Count(int limit) { return 0; } public int Count(long limit) { return 0; } } }").AllDescendants().OfType<Method>().First();
			Assert.True(DecompilerHelper.MatchInfoAndElement(Method("Count"), count));
			Assert.True(DecompilerHelper.MatchTypes(Gauge, (ITypeElement)count.Parent));
			// Count(long) fails on its parameter type, and Halve fails on its name.
			Assert.False(DecompilerHelper.MatchMethods(Method("Count"), (IMethodElement)count.Parent.Nodes[1]));
			Assert.False(DecompilerHelper.MatchMethods(Method("Halve"), count));
			// an array parameter matches by its element type
			Method[] sums = Parse("namespace DecompilerSample { public class Gauge { public int Sum(int[] values) { return 0; } public int Sum(long[] values) { return 0; } public int Sum(int values) { return 0; } } }").AllDescendants().OfType<Method>().ToArray();
			// Of the three parsed Sum overloads, only int[] matches; long[] fails on its element
			// type and int fails because it is not an array.
			Assert.Equal(new[] { true, false, false }, sums.Select(m => DecompilerHelper.MatchInfoAndElement(Method("Sum"), m)).ToArray());
			Assert.True(DecompilerHelper.MatchInfos(Method("Count"), Type(SamplePath, "DecompilerSample.Gauge").FindMethod(m => m.Name == "Count")));
			// FindMemberInType is expected to return the very instance it was given when the type
			// declares that member.
			Assert.Same(Method("Sum"), DecompilerHelper.FindMemberInType(Method("Sum"), Gauge));
			Dictionary<LanguageElement, IMetaDataInfo> map = new Dictionary<LanguageElement, IMetaDataInfo>();
			// GetLanguageElement builds a declaration from metadata and records each element's
			// metadata in map, which SimplifyTypeReferences then uses to write System.String as
			// string and System.Int32 as int.
			LanguageElement declaration = MetaDataHelper.GetLanguageElement(Method("Describe"), map);
			DecompilerHelper.SimplifyTypeReferences(declaration, ParserLanguageID.CSharp, map);
			Assert.StartsWith("public string Describe(int level)", Code(declaration));
		}

		// Assemblies found for the metadata engine
		[Fact]
		public void AssembliesAreResolved() {
			List<string> resolved = new List<string>();
			// The handler records the name of each assembly resolved while it is attached.
			AssemblyResolvedEventHandler handler = e => resolved.Add(e.Scope.Assembly.Name);
			AssemblyResolver.Instance.AssemblyResolved += handler;
			try {
				// ResolvePartial takes the short name; Resolve on the full name must then lead
				// back to the same assembly name.
				IAssemblyInfo xml = AssemblyResolver.Instance.ResolvePartial("System.Xml");
				Assert.Equal("System.Xml", xml.Name);
				Assert.Contains("System.Xml", resolved);
				Assert.Equal("System.Xml", AssemblyResolver.Instance.Resolve(xml.FullName).Name);
			} finally {
				// The resolver is a singleton shared by all tests, so the handler is detached even
				// when an assertion fails.
				AssemblyResolver.Instance.AssemblyResolved -= handler;
			}
			IMetaDataScope sample = AssemblyResolver.Instance.LoadScopeFromFile(SamplePath);
			Assert.Equal("DecompilerSample", sample.Assembly.Name);
			// Only after AddScope does the resolver report the sample as loaded and give back its
			// file path.
			AssemblyResolver.Instance.AddScope(sample);
			Assert.True(AssemblyResolver.Instance.AssemblyIsLoaded(sample.Assembly.FullName));
			Assert.Equal(SamplePath, AssemblyResolver.Instance.GetLoadedAssemblyPath(sample.Assembly.FullName));
		}

		// Local names from a symbol file, when one is asked for; without one the decompiler names its locals itself
		[Fact]
		public void WithoutASymbolFileLocalsAreNamedByTheDecompiler() {
			// Precondition: no symbol file sits next to the sample, so PdbHelper returns null for
			// the local names.
			Assert.False(File.Exists(Path.ChangeExtension(SamplePath, ".pdb")));
			Assert.Null(new Pdb.PdbHelper(SamplePath).GetLocalVariablesNames(Method("Sum")));
			InstructionProcessor processor = new InstructionProcessor { UsePDBSymbols = true };
			// With UsePDBSymbols set and no symbol file, the locals still get the processor's own
			// names, result and i.
			Assert.Contains("System.Int32 result = 0; for (System.Int32 i = 0;", Flat(Code(processor.GetMethod(Method("Sum"), ParserLanguageID.CSharp, SamplePath))));
		}

		// The normalization rules, on a method as written and on what the decompiler makes
		[Fact]
		public void NormalizationFoldsStatementsIntoDeclarations() {
			SourceFile file = Parse(@"class C {
	int[] Pair(int a) { int[] pair = new int[2]; pair[0] = a; pair[1] = a + 1; return pair; }
	Gauge Make(int level) { Gauge gauge = new Gauge(); gauge.Level = level; gauge.Name = ""x""; return gauge; }
	int Twice(int a) { int x; a = a + 1; x = a * 2; return x; }
	int Check(int a) { bool high = a > 10; if (high) return 1; return 0; }
}
class Gauge { public int Level; public string Name; }");
			SourceTreeNormalizer normalizer = new SourceTreeNormalizer();
			// Four rules are applied to each method: moving a declaration next to its first use,
			// inlining if conditions, and compressing array and object initialization.
			normalizer.SetRules(new DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization.INormalizationRule[] {
				new MoveDeclarationNearReferenceNormalizationRule(), new InlineIfConditonsNormalizationRule(), new CompressArrayInitializationRule(), new CompressObjectInitializationRule() });
			string[] methods = file.AllDescendants().OfType<Method>().ToList().Select(m => Flat(Code((LanguageElement)normalizer.Translate(m)))).ToArray();
			// The two element assignments fold into the array initializer, and the fixed size 2 is
			// dropped.
			Assert.Contains("{ int[] pair = new int[] { a, a + 1 }; return pair; }", methods[0]);
			Assert.Contains("{ Gauge gauge = new Gauge() { Level = level, Name = \"x\" }; return gauge; }", methods[1]);
			// The declaration of x moves below a = a + 1, next to the first assignment to x.
			Assert.Contains("{ a = a + 1; int x; x = a * 2; return x; }", methods[2]);
			// high is used once, so its condition is inlined into the if.
			Assert.Contains("{ if (a > 10) { return 1; } return 0; }", methods[3]);
			Assert.Contains("if (level > 10) { return 1; } return 0;", Flat(Decompile("Check")));
			// The builder local comes back named stringBuilder, after its type, and its
			// declaration keeps the constructor argument.
			Assert.Contains("System.Text.StringBuilder stringBuilder = new System.Text.StringBuilder(a.ToString()); stringBuilder.Append(';'); return stringBuilder.ToString();", Flat(Decompile("Join")));
		}
	}
}
