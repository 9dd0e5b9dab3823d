// The unit-test runner's data the core's Testing classes use: results, native test methods as a runner reports
// them, the data handed to a runner, discovery event arguments, and the test helpers' files and solutions.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core.Testing {
	[Flags]
	public enum TestStatus { Unknown = 1, Pass = 2, Fail = 4, Ignored = 8 }

	/// <summary>The result of a run of a test (and of its steps, as children).</summary>
	[Serializable]
	public class TestResult {
		bool _Changed;
		public TestResult(TestStatus status) {
			Status = status;
		}
		public TestResult(TestStatus status, string message, double duration, TestResult[] children) : this(status) {
			Message = message;
			Duration = duration;
			Children = children;
		}
		public TestStatus Status { get; set; }
		public string Message { get; set; }
		public double Duration { get; set; }
		public TestResult[] Children { get; set; }
		public bool IsChanged { get { return _Changed; } }
		public void SetChanged() {
			_Changed = true;
			if (Children != null)
				foreach (TestResult child in Children)
					child.SetChanged();
		}
		public TestResult Clone() {
			TestResult result = new TestResult(Status, Message, Duration, null);
			if (Children != null) {
				result.Children = new TestResult[Children.Length];
				for (int i = 0; i < Children.Length; i++)
					result.Children[i] = Children[i].Clone();
			}
			return result;
		}
		/// <summary>The steps (leaf results) whose status is among the key's.</summary>
		public int GetStepsCount(TestStatus key) {
			if (Children == null || Children.Length == 0)
				return (key & Status) != 0 ? 1 : 0;
			int result = 0;
			foreach (TestResult child in Children)
				result += child.GetStepsCount(key);
			return result;
		}
		public void GetStepsCounts(TestStatus[] keys, int[] counts) {
			if (Children == null || Children.Length == 0) {
				for (int i = 0; i < keys.Length; i++)
					if ((keys[i] & Status) != 0)
						counts[i]++;
				return;
			}
			foreach (TestResult child in Children)
				child.GetStepsCounts(keys, counts);
		}
		/// <summary>The status of a test from its results: a failure wins, then a pass, then ignored; none is unknown.</summary>
		public static TestStatus GetStatus(IEnumerable<TestResult> results) {
			TestStatus found = 0;
			if (results != null)
				foreach (TestResult result in results)
					found |= result.Status;
			if ((found & TestStatus.Fail) != 0)
				return TestStatus.Fail;
			if ((found & TestStatus.Pass) != 0)
				return TestStatus.Pass;
			if ((found & TestStatus.Ignored) != 0)
				return TestStatus.Ignored;
			return TestStatus.Unknown;
		}
	}

	/// <summary>A test as a runner knows it (by reflection names), not as found in the source.</summary>
	[Serializable]
	public class NativeTestMethod {
		public NativeTestMethod(string fullName, string[] parameters, string[] parametersTypes) {
			FullName = fullName;
			Parameters = parameters;
			ParametersTypes = parametersTypes;
		}
		public string FullName { get; private set; }
		public string[] Parameters { get; private set; }
		public string[] ParametersTypes { get; private set; }
		public string Description { get; set; }
		public IEnumerable<string> Categories { get; set; }
		public string NativeKey { get; set; }
		/// <summary>Set when the test cannot be matched with a method of the source (made at run time).</summary>
		public bool ForceDinamic { get; set; }
		public static bool operator ==(NativeTestMethod left, NativeTestMethod right) {
			return ReferenceEquals(left, right) || !ReferenceEquals(left, null) && !ReferenceEquals(right, null) && left.FullName == right.FullName && left.NativeKey == right.NativeKey;
		}
		public static bool operator !=(NativeTestMethod left, NativeTestMethod right) {
			return !(left == right);
		}
		public override bool Equals(object obj) {
			return this == obj as NativeTestMethod;
		}
		public override int GetHashCode() {
			return (FullName ?? string.Empty).GetHashCode();
		}
	}

	/// <summary>A test that has no method in the source: it is known only by the runner's names.</summary>
	[Serializable]
	public class TestMethodDynamic : TestMethod {
		public TestMethodDynamic(NativeTestMethod test, string projectName, UnitTestProvider provider)
			: base(null, provider, null, string.Empty, test.Categories, test.Description) {
			SetProvider(provider);
			SetProjectName(projectName);
			SetNativeName(test.FullName);
			SetNativeKey(test.NativeKey);
			string fullName = test.FullName ?? string.Empty;
			int bracket = fullName.IndexOf('(');
			string name = bracket > 0 ? fullName.Substring(0, bracket) : fullName;
			int dot = name.LastIndexOf('.');
			SetFullName(name);
			SetFixtureFullName(dot > 0 ? name.Substring(0, dot) : string.Empty);
			SetFormatedName(dot > 0 ? name.Substring(dot + 1) : name);
			Description = test.Description;
			Categories = test.Categories;
			ParamValues = test.Parameters;
		}
		public override bool IsDynamic { get { return true; } }
	}
	/// <summary>A method that may be a test; the framework decides when it runs.</summary>
	[Serializable]
	public class TestMethodCandidate : TestMethod {
		public TestMethodCandidate(IMemberElement member, UnitTestProvider provider, ITypeElement fixture, string file, IEnumerable<string> categories, string description)
			: base(member, provider, fixture, file, categories, description) {
		}
	}
	public class TestMethodCollection : List<TestMethod> {
		public void AddRange(TestMethodCollection methods) {
			if (methods != null)
				base.AddRange(methods);
		}
	}

	/// <summary>What a runner needs to run the tests of a project.</summary>
	[Serializable]
	public class ExecuteTestData {
		readonly Dictionary<string, string> _Properties = new Dictionary<string, string>();
		public string AssemblyLocation { get; set; }
		public IEnumerable<ITestFilter> Filters { get; set; }
		public string FrameworkPath { get; set; }
		public IUnitTestExecuteListener Listener { get; set; }
		public string ProviderName { get; set; }
		public string ProjectName { get; set; }
		public string XapFileName { get; set; }
		public void AddProperty(string name, string value) {
			_Properties[name] = value;
		}
		public IDictionary<string, string> Properties { get { return _Properties; } }
	}

	public class AddTestMethodEventArgs : EventArgs {
		public AddTestMethodEventArgs(IMemberElement method, ITypeElement fixture, string fileName, SourceTreeResolver resolver) {
			Method = method;
			Fixture = fixture;
			FileName = fileName;
			Resolver = resolver;
		}
		public IMemberElement Method { get; private set; }
		public ITypeElement Fixture { get; private set; }
		public string FileName { get; private set; }
		public SourceTreeResolver Resolver { get; private set; }
		public bool IsTestMethod { get; set; }
		public bool IsCandidateTestMethod { get; set; }
		public bool IsIgnored { get; set; }
		public bool IsFailed { get; set; }
		public IEnumerable<string> Categories { get; set; }
		public string Description { get; set; }
		/// <summary>Set by a handler whose framework runs the method once a row of values.</summary>
		public TestMethodCollection RowTests { get; set; }
	}
	public class IsProjectSupportedEventArgs : EventArgs {
		public IsProjectSupportedEventArgs(IProjectElement project) {
			Project = project;
		}
		public IProjectElement Project { get; private set; }
		public bool Supported { get; set; }
	}
	public class IsTestFixtureEventArgs : EventArgs {
		public IsTestFixtureEventArgs(ITypeElement type, SourceTreeResolver resolver) {
			Type = type;
			Resolver = resolver;
		}
		public ITypeElement Type { get; private set; }
		public SourceTreeResolver Resolver { get; private set; }
		public bool TypeIsTestFixture { get; set; }
	}
	public class SolutionDataFormedEventArgs : EventArgs {
		public SolutionDataFormedEventArgs(SolutionData data) {
			Data = data;
		}
		public SolutionData Data { get; private set; }
	}

	/// <summary>The engine that runs unit tests, as the test runner plug-in registers it.</summary>
	public static class UnitTestService {
		public static IUnitTestServiceEngine Engine { get; set; }
	}
}

namespace DevExpress.SolriNex.Core {
	public static class TestServices {
		public static ITestRunnerEngine TestRunnerEngine { get; set; }
	}

	/// <summary>A file a test needs: an embedded resource of the test's assembly, written to the temp folder.</summary>
	[AttributeUsage(AttributeTargets.Method, AllowMultiple = true)]
	public class TestFileAttribute : System.Attribute {
		public TestFileAttribute(string location, string fileName) {
			Location = location;
			FileName = fileName;
		}
		public string Location { get; private set; }
		public string FileName { get; private set; }
	}
	public class TestFile {
		public TestFile(string location, string fileName) {
			Location = location;
			FileName = fileName;
		}
		public string Location { get; private set; }
		public string FileName { get; private set; }
		public string FilePath { get { return Path.Combine(Path.GetTempPath(), FileName); } }
		public static TestFile FromAttribute(TestFileAttribute attribute) {
			return new TestFile(attribute.Location, attribute.FileName);
		}
		public void SetUp(Assembly assembly) {
			TestUtils.PrepareTestFile(assembly, Location, FileName);
		}
		public void TearDown() {
			TestUtils.DeleteTestFile(FileName);
		}
	}

	/// <summary>A solution a test needs: the embedded resources under a location, written to a temp folder.</summary>
	[AttributeUsage(AttributeTargets.Method | AttributeTargets.Class, AllowMultiple = false, Inherited = true)]
	public class TestSolutionAttribute : System.Attribute {
		public TestSolutionAttribute(string location, string solutionName) {
			Location = location;
			SolutionName = solutionName;
		}
		public string Location { get; private set; }
		public string SolutionName { get; private set; }
	}
	public class TestSolution {
		/// <summary>The extensions of a solution's files, with their dots, as TestUtils.IsExtension matches them.</summary>
		public static readonly string[] DefaultExtensions = new string[] { ".sln", ".csproj", ".vbproj", ".cs", ".vb", ".resx", ".config", ".xml", ".txt" };
		public TestSolution(string location, string solutionName) {
			Location = location;
			SolutionName = solutionName;
		}
		public string Location { get; private set; }
		public string SolutionName { get; private set; }
		/// <summary>The folder the solution's files are written to: the location as a path under the temp folder.</summary>
		public string FolderPath { get { return Path.Combine(Path.GetTempPath(), TestUtils.GetResourcePath(Location, new string[0])); } }
		public string FilePath { get { return Path.Combine(FolderPath, SolutionName); } }
		public static TestSolution FromAttribute(TestSolutionAttribute attribute) {
			return new TestSolution(attribute.Location, attribute.SolutionName);
		}
		public void SetUp(Assembly assembly) {
			TestUtils.PrepareTestSolution(assembly, Location, DefaultExtensions);
		}
		public void TearDown() {
			TestUtils.DeleteTestSolution(FolderPath);
		}
	}
}
