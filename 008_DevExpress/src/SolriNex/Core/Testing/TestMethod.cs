/*
 * Represents one discovered unit test: its names, source location, parameters, categories and
 * results. It is built from the code model (a member plus its fixture type) or from a
 * runner-reported NativeTestMethod through FromNativeTestMethod, which falls back to
 * TestMethodDynamic when no non-generic fixture resolves. The fixture name is kept in reflection
 * form ('+' for nesting, `n for generic arity) apart from its namespace, alongside the code-model
 * full name. EqualsTo matches a reported test and takes over its description, categories and key.
 * SetResult and Reset maintain the result list that Status, step counts and Duration read.
 */
using DevExpress.SolriNex.StructuralParser;
using System;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core.Testing {
	[Serializable]
	public class TestMethod {
		string _FullName;
		string _NativeName;
		string _FormatedName;
		string _File;
		string _MethodFile;
		List<string> _Categories;
		string _Description;
		/// <summary>
		/// Source ranges are not serialized, so a deserialized copy has default ranges.
		/// </summary>
		[NonSerialized]
		SourceRange _NameRange;
		[NonSerialized]
		SourceRange _FixtureNameRange;
		string _ProjectName;
		string _ProjectLocation;
		string _FixtureReflectionFullName;
		string _FixtureDXFullName;
		string _NamespaceFullName;
		string[] _ParamTypes;
		string[] _ParamValues;
		string _NativeKey;
		UnitTestProvider _Provider;
		List<TestResult> _TestResults;
		/// <summary>
		/// A null or empty category becomes a null category list.
		/// </summary>
		public TestMethod(IMemberElement member, UnitTestProvider provider, ITypeElement fixture, string file, string category, string description)
			: this(member, provider, fixture, file, string.IsNullOrEmpty(category) ? null : new List<string>() { category }, description) {
		}
		public TestMethod(IMemberElement member, UnitTestProvider provider, ITypeElement fixture, string file, IEnumerable<string> categories, string description) {
			// With a null member, provider or fixture every field stays unset.
			if(member == null || provider == null || fixture == null)
				return;
			_FixtureNameRange = fixture.FirstNameRange;
			if(member.FirstFile != null) { 
				_MethodFile = member.FirstFile.Name;
			}
			// File choice: the explicit argument first, then the method's own file if the fixture
			// also lists it, then the fixture's first file.
			if(!string.IsNullOrEmpty(file))
				_File = file;
			else if(fixture.FirstFile != null) {
				if(!string.IsNullOrEmpty(_MethodFile)) {
					for(int i = 0; i < fixture.Files.Count; i++) {
						if(fixture.Files[i].Name == _MethodFile) {
							_File = _MethodFile;
							break;
						}
					}
				}
				if(string.IsNullOrEmpty(_File))
					_File = fixture.FirstFile.Name;
			}
			SetNamespace(fixture);
			_FormatedName = member.Name;
			// SetNamespace must run first, because the namespace is stripped from this reflection
			// name.
			_FixtureReflectionFullName = GetFullNameExcludeNamespace(fixture);
			_FixtureDXFullName = fixture.FullName;
			// FixtureFullName puts the namespace back, e.g. namespace A.B, fixture Outer+Inner and
			// member Run give A.B.Outer+Inner.Run.
			_FullName = string.Format("{0}.{1}", FixtureFullName, _FormatedName);
			_ProjectName = string.Empty;
			IProjectElement project = fixture.Project;
			if(project == null)
				project = member.Project;
			if(project != null) {
				_ProjectName = project.FullName;
				// Name and location both start as the project's FullName; SetProjectName and
				// SetProjectLocation can replace them.
				_ProjectLocation = project.FullName;
			}
			if(member.NameRanges != null && member.NameRanges.Count > 0)
				_NameRange = member.NameRanges[0];
			SetParametersTypes(member);
			_Provider = provider;
			Categories = categories;
			_Description = description;
		}
		protected void SetParametersTypes(string[] paramTypes) {
			_ParamTypes = paramTypes;
		}
		void SetNamespace(ITypeElement type) {
			INamespaceElement namespaceElement = type.GetParent(LanguageElementType.Namespace) as INamespaceElement;
			if(namespaceElement == null)
				return;
			_NamespaceFullName = namespaceElement.FullName;
		}
		bool HasNamespace() {
			return !string.IsNullOrEmpty(_NamespaceFullName);
		}
		/// <summary>
		/// Removes the namespace and the separator after it: A.B.Outer+Inner with namespace A.B
		/// drops 3+1 characters and leaves Outer+Inner. Throws when the name does not start with
		/// the namespace.
		/// </summary>
		string GetFullNameExcludeNamespace(IElement element) {
			string fullName = GetFullName(element);
			if(string.IsNullOrEmpty(fullName))
				return string.Empty;
			if(!HasNamespace())
				return fullName;
			if(!fullName.StartsWith(_NamespaceFullName))
				throw new Exception(string.Format("{0} doesn't contains {1}", fullName, _NamespaceFullName));
			fullName = fullName.Remove(0, _NamespaceFullName.Length + 1);
			return fullName;
		}
		/// <summary>
		/// Parameters with no type or an empty type name are skipped, so ParamTypes can be shorter
		/// than the parameter list; a method without parameters leaves _ParamTypes null.
		/// </summary>
		void SetParametersTypes(IMemberElement member) {
			if(member == null)
				return;
			IMethodElement method = member as IMethodElement;
			if(method == null || method.Parameters == null || method.Parameters.Count == 0)
				return;
			List<string> types = new List<string>();
			foreach(IParameterElement paramMember in method.Parameters) {
				if(paramMember.Type == null)
					continue;
				string typeName = GetTypeName(paramMember.Type);
				if(!string.IsNullOrEmpty(typeName))
					types.Add(typeName);
			}
			_ParamTypes = types.ToArray();
		}
		/// <summary>
		/// Each array level of rank r adds brackets holding r-1 commas, and inner levels are placed
		/// in front: a rank-2 array whose elements are rank-1 arrays gives ElementFullName[][,].
		/// Generic type parameters keep their bare name, e.g. T[].
		/// </summary>
		string GetTypeName(ITypeReferenceExpression type) {
			string result = string.Empty;
			while(type != null && type.IsArrayType) {
				result = string.Format("[{0}]{1}", new string(',', type.Rank - 1), result);
				type = type.BaseType;
			}
			if(type != null) {
				IElement declaration = type.GetDeclaration();
				if(declaration != null) {
					if(declaration.Parent is GenericModifier)
						result = declaration.Name + result;
					else
						result = declaration.FullName + result;
				}
			}
			return result;
		}
		/// <summary>
		/// Walks up through types, members and, unless excluded, namespaces, prepending each name
		/// with '+' for a type nested in a type and '.' otherwise; generic types get `n for their
		/// parameter count. E.g. Inner&lt;T&gt; in Outer in namespace N builds .N.Outer+Inner`1.
		/// The leading separator is then removed, unless the root namespace is prepended instead,
		/// giving Root.N.Outer+Inner`1.
		/// </summary>
		static string GetFullName(IElement element, bool excludeNamespace) {
			IElement currentElement = element;
			string result = string.Empty;
			while(element != null && (
					element is ITypeElement || element is IMemberElement || (!excludeNamespace && element is INamespaceElement))) {
				string prefix = element is ITypeElement && element.Parent is ITypeElement ? "+" : ".";
				ITypeElement type = element as ITypeElement;
				if(type != null && type.IsGeneric && type.TypeParameters != null)
					result = string.Format("{0}{1}`{2}{3}", prefix, SourceModelUtils.CleanUpName(element.Name), type.TypeParameters.Count, result);
				else
					result = prefix + SourceModelUtils.CleanUpName(element.Name) + result;
				element = element.Parent;
			}
			// Elements that are not LanguageElement never receive the project root namespace.
			bool isNative = !(currentElement is LanguageElement);
			if(!string.IsNullOrEmpty(result)) {
				if(!excludeNamespace && !isNative && currentElement.Project != null && !string.IsNullOrEmpty(currentElement.Project.RootNamespace))
					result = currentElement.Project.RootNamespace + result;
				else
					result = result.Remove(0, 1);
			}
			return result;
		}
		/// <summary>
		/// True when the only result is a childless Ignored one; SetResult replaces such a result
		/// and Reset keeps it.
		/// </summary>
		bool IsDefaultIgnored() {
			if(_TestResults == null)
				return false;
			if(_TestResults.Count != 1)
				return false;
			TestResult result = _TestResults[0];
			if(result.Status != TestStatus.Ignored)
				return false;
			return result.Children == null || result.Children.Length == 0;
		}
		protected internal void SetProvider(UnitTestProvider provider) {
			_Provider = provider;
		}
		protected internal void SetFixtureFullName(string fullName) {
			_FixtureReflectionFullName = fullName;
		}
		protected internal void SetNativeName(string fullName) {
			_NativeName = fullName;
		}
		protected internal void SetNativeKey(string key) {
			_NativeKey = key;
		}
		protected internal void SetNamespaceFullName(string fullName) {
			_NamespaceFullName = fullName;
		}
		protected internal void SetFullName(string fullName) {
			_FullName = fullName;
		}
		protected internal void SetFormatedName(string formatedName) {
			_FormatedName = formatedName;
		}
		protected internal void SetFixtureNameRange(SourceRange nameRange) {
			_FixtureNameRange = nameRange;
		}
		public override string ToString() {
			return Description;
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetProjectName(string name) {
			if(string.IsNullOrEmpty(name))
				return;
			_ProjectName = name;
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetProjectLocation(string location) {
			if(string.IsNullOrEmpty(location))
				return;
			_ProjectLocation = location;
		}
		public static string GetFullName(IElement element) {
			return GetFullName(element, false);
		}
		public void SetResult(TestResult result) {
			if(result == null)
				return;
			if(_TestResults == null)
				_TestResults = new List<TestResult>();
			if(IsDefaultIgnored())
				_TestResults.Clear();
			// Results are stored as clones of what the caller passes.
			_TestResults.Add(result.Clone());
		}
		public void SetResults(TestResult[] results) {
			if(results == null || results.Length == 0)
				return;
			foreach(TestResult result in results)
				SetResult(result);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetFile(string file) {
			_File = file;
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetMethodFile(string file) {
			_MethodFile = file;
		}
		public static bool operator==(TestMethod left, TestMethod right) {
			// Null on the left equals only null; otherwise Equals(TestMethod) decides.
			if(ReferenceEquals(left, null))
				return ReferenceEquals(right, null);
			return left.Equals(right);
		}
		public static bool operator!=(TestMethod left, TestMethod right) {
			return !(left == right);
		}
		public override bool Equals(object obj) {
			if(obj is TestMethod)
				return Equals((TestMethod)obj);
			return base.Equals(obj);
		}
		public bool Equals(TestMethod obj) {
			// The cast selects the overloaded operator, which handles the null check by reference.
			if(obj == (TestMethod)null)
				return false;
			if(string.Compare(Name, obj.Name) != 0)
				return false;
			if(string.Compare(FixtureFullName, obj.FixtureFullName) != 0)
				return false;
			if(string.Compare(File, obj.File) != 0)
				return false;
			if(NameRange != obj.NameRange)
				return false;
			// Native keys are compared only when both sides have one; an empty key on either side
			// matches any key.
			if(!string.IsNullOrEmpty(NativeKey) && !string.IsNullOrEmpty(obj.NativeKey) && string.Compare(NativeKey, obj.NativeKey) != 0)
				return false;
			return true;
		}
		public override int GetHashCode() {
			return base.GetHashCode();
		}
		/// <summary>
		/// Strips any parameter list, e.g. NS.Fixture+Nested.Test(1,2) becomes
		/// NS.Fixture+Nested.Test, then looks up NS.Fixture.Nested as the fixture type and Test as
		/// its member.
		/// </summary>
		public static TestMethod FromNativeTestMethod(NativeTestMethod test, UnitTestProvider provider, string projectName) {
			if(provider == null)
				return null;
			ProjectElement project = SolriNex.Source.ActiveSolution.GetProjectByFullName(projectName);
			if(project == null)
				return null;
			// Tests forced to dynamic, and tests whose fixture does not resolve to a non-generic
			// type, become TestMethodDynamic.
			if(test.ForceDinamic)
				return new TestMethodDynamic(test, projectName, provider);
			// An index of 0 or -1 keeps the whole name, so a leading '(' is not cut.
			int bracketIndex = test.FullName.IndexOf('(');
			string fullName = bracketIndex <= 0 ? test.FullName : test.FullName.Substring(0, bracketIndex);
			ITypeElement parent = null;
			IMemberElement member = null;
			int methodIndex = fullName.LastIndexOf('.');
			if(methodIndex > 0) {
				string parentName = fullName.Substring(0, methodIndex).Replace("+", ".");
				parent = project.FindElementByFullName(parentName) as ITypeElement;
				if(parent != null) {
					if(parent.IsGeneric)
						parent = null;
					else
						member = parent.FindMember(fullName.Substring(methodIndex + 1));
				}
			}
			// Fallback: resolve the whole name as a member and take its parent type as fixture; a
			// generic parent still ends in TestMethodDynamic.
			if(member == null)
				member = project.FindElementByFullName(fullName) as IMemberElement;
			if(member != null) {
				if(parent == null)
					parent = member.Parent as ITypeElement;
				if(parent != null && !parent.IsGeneric)
					return new TestMethod(member, provider, parent, string.Empty, test.Categories, test.Description) {ParamValues = test.Parameters, NativeName = test.FullName, NativeKey = test.NativeKey };
			}
			return new TestMethodDynamic(test, projectName, provider);
		}
		public NativeTestMethod ToNativeTestMethod() {
			return new NativeTestMethod(NativeName, ParamValues, ParamTypes) { Description = Description, Categories = Categories, NativeKey = _NativeKey };
		}
		public void Reset() {
			if(_TestResults != null) {
				// A lone default-ignored result survives Reset; any other results are dropped.
				if(IsDefaultIgnored())
					return;
				_TestResults.Clear();
			}
			_TestResults = null;
		}
		/// <summary>
		/// With no results, the test's own Status counts as one step when it shares a flag with
		/// key; otherwise each result's steps are summed.
		/// </summary>
		public int GetStepsCount(TestStatus key) {
			if(TestResults == null || TestResults.Length == 0)
				return ((key & Status) != 0) ? 1 : 0;
			int results = 0;
			foreach(TestResult result in TestResults)
				results += result.GetStepsCount(key);
			return results;
		}
		public void GetStepsCounts(TestStatus[] keys, int[] counts) {
			// counts is added to, not reset, and needs one slot per key; a length mismatch does
			// nothing.
			if(keys == null || keys.Length == 0 || counts == null || counts.Length != keys.Length)
				return;
			if(TestResults == null || TestResults.Length == 0) {
				TestStatus status = Status;
				for(int i = 0; i < keys.Length; i++)
					if((keys[i] & status) != 0)
						counts[i]++;
				return;
			}
			foreach(TestResult result in TestResults)
				result.GetStepsCounts(keys, counts);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool EqualsTo(NativeTestMethod test, string project) {
			if(test == (NativeTestMethod)null)
				return false;
			if(string.Compare(NativeName, test.FullName) != 0) 
				return false;
			if(ProjectName != project)
				return false;
			if(!string.IsNullOrEmpty(_NativeKey) && !string.IsNullOrEmpty(test.NativeKey)) {
				if(string.Compare(_NativeKey, test.NativeKey) != 0)
					return false;
				if(!string.IsNullOrEmpty(test.Description))
					_Description = test.Description;
				this.Categories = test.Categories;
				return true;
			}
			// Null ParamTypes here accepts any reported types.
			if(this.ParamTypes != null) {
				if(test.ParametersTypes == null || this.ParamTypes.Length != test.ParametersTypes.Length)
					return false;
				for(int i = 0; i < this.ParamTypes.Length; i++)
					if(this.ParamTypes[i] != test.ParametersTypes[i])
						return false;
			}
			if(this.ParamValues != null) {
				if(test.Parameters == null || this.ParamValues.Length != test.Parameters.Length)
					return false;
				for(int i = 0; i < this.ParamValues.Length; i++)
					if(string.Compare(this.ParamValues[i], test.Parameters[i]) != 0)
						return false;
			}
			if(!string.IsNullOrEmpty(test.Description))
				_Description = test.Description;
			this.Categories = test.Categories;
			_NativeKey = test.NativeKey;
			return true;
		}
		public void SetChanged() {
			if(_TestResults == null || _TestResults.Count == 0)
				return;
			foreach(TestResult result in _TestResults)
				result.SetChanged();
		}
		/// <summary>
		/// Drops any existing parameter list and appends trimmed values, so Test(old) with " 1" and
		/// "a " becomes Test(1, a); repeated calls replace the list, not stack it. No values
		/// returns the name unchanged.
		/// </summary>
		public static string CalculateFormatedName(string formatedName, string[] @params) {
			if(@params == null || @params.Length == 0)
				return formatedName;
			int braketIndex = formatedName.IndexOf('(');
			if(braketIndex > 0)
				formatedName = formatedName.Substring(0, braketIndex);
			string paramsStr = string.Empty;
			for(int i = 0; i < @params.Length; i++) {
				paramsStr += @params[i].Trim();
				if(i < @params.Length - 1)
					paramsStr += ", ";
			}
			return string.Format("{0}({1})", formatedName, paramsStr);
		}
		public bool ContainsCategory(string category) {
			if(_Categories == null)
				return false;
			return _Categories.Contains(category);
		}
		public UnitTestProvider Provider {
			get { return _Provider; }
			set { _Provider = value; }
		}
		public string Description {
			// Falls back to Name when no description is set.
			get { return string.IsNullOrEmpty(_Description) ? Name : _Description; }
			set { _Description = value; }
		}
		[Obsolete("Use Cetegories property.")]
		public string Category {
			get { return _Categories == null || _Categories.Count == 0 ? null : _Categories[0]; }
			// Adds the value once, skipping duplicates; null clears every category.
			set {
				if(value == null) {
					_Categories = null;
					return;
				}
				if(_Categories == null)
					_Categories = new List<string>();
				else if(_Categories.Contains(value))
					return;
				_Categories.Add(value);
			}
		}
		public IEnumerable<string> Categories {
			get { return _Categories; }
			set {
				if(value == null) {
					_Categories = null;
					return;
				}
				// The sequence is copied into a new list.
				_Categories = new List<string>(value);
			}
		}
		public TestStatus Status {
			// Derived from all stored results on every read.
			get { return TestResult.GetStatus(_TestResults); }
		}
		[DisplayName("Project")]
		public string ProjectName {
			get { return _ProjectName; }
		}
		[DisplayName("Project location")]
		public string ProjectLocation {
			get { return _ProjectLocation; }
		}
		public string ProviderName {
			get { return Provider == null ? string.Empty : Provider.DisplayName; }
		}
		public string FullName {
			get { return _FullName; }
		}
		public string NativeName {
			// Falls back to FullName when no native name is set.
			get { return string.IsNullOrEmpty(_NativeName) ? FullName : _NativeName; }
			set { _NativeName = value; }
		}
		public string NativeKey {
			get { return _NativeKey; }
			set { _NativeKey = value; }
		}
		public SourceRange NameRange {
			get { return _NameRange; }
		}
		public SourceRange FixtureNameRange {
			get { return _FixtureNameRange; }
		}
		public string File {
			get { return _File; }
		}
		public string MethodFile {
			get { return _MethodFile; }
		}
		public string Name {
			get { return _FormatedName; }
		}
		public string FixtureFullName {
			get {
				if(HasNamespace())
					return string.Format("{0}.{1}", _NamespaceFullName, _FixtureReflectionFullName);
				return _FixtureReflectionFullName;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string FixtureDXFullName {
			get { return _FixtureDXFullName; }
		}
		public TestResult[] TestResults {
			// Returns a fresh array each call, or null when no result has been set.
			get { return _TestResults == null ? null : _TestResults.ToArray(); }
		}
		public string ProjectAssembly {
			// The assembly is looked up again on each read.
			get { return AssemblySearcher.FindByProjectName(ProjectName); }
		}
		public string[] ParamTypes {
			get { return _ParamTypes; }
		}
		public string[] ParamValues {
			get { return _ParamValues; }
			set {
				_ParamValues = value;
				_FormatedName = CalculateFormatedName(_FormatedName, value);
			}
		}
		public string NamespaceFullName {
			get { return HasNamespace() ? _NamespaceFullName : string.Empty; }
		}
		public virtual bool IsDynamic {
			get { return false; }
		}
		public double Duration {
			get {
				// NaN when no result exists; otherwise the durations of all results are summed.
				if(TestResults == null)
					return double.NaN;
				double duration = 0;
				foreach(TestResult result in TestResults)
					duration += result.Duration;
				return duration;
			}
		}
	}
}
