/*
 * Describes one unit testing framework to the host. The framework-specific decisions are left to
 * event handlers, and the class turns their answers into results. Test discovery raises
 * IsProjectSupported, IsTestFixture and CheckTestMethod through SupportsProject, TypeIsTestFixture
 * and AddTestMethodIfPossible, and builds TestMethod objects from what the CheckTestMethod
 * handlers put into AddTestMethodEventArgs. Execution depends on ExecuteTestsHandler together with
 * the CanExecute event, and the framework path comes from FindFrameworkPath handlers. The flag
 * properties tune which members qualify as tests.
 */
using System.Collections.Generic;
using System.Reflection;

using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.SolriNex.Core.Testing {
    public class UnitTestProvider : ProviderBase {
        bool _SupportsInstanceMethodsOnly = true;
        bool _SupportsVisibleMethodsOnly = true;
        bool _SupportsTestsFromBaseTypes = true;
        bool _SupportsTestsFromReferencedBaseTypes = true;
        bool _Need4FW;
        LanguageElementType[] _MemberTypes = new LanguageElementType[] { LanguageElementType.Method };
        System.Reflection.Assembly _CallingAssembly;

        public UnitTestProvider() {
            // GetCallingAssembly here returns the assembly of the code that called this
            // constructor, so AssemblyFullName and AssemlyLocation describe the assembly that
            // creates the provider, not this library.
            _CallingAssembly = System.Reflection.Assembly.GetCallingAssembly();
        }

        #region FINDER
        public delegate void CheckTestMethodEventHandler(object sender, AddTestMethodEventArgs ea);

        void OnIsProjectSupported(IsProjectSupportedEventArgs ea) {
            if(IsProjectSupported != null)
                IsProjectSupported(this, ea);
        }

        void OnIsTestFixture(IsTestFixtureEventArgs ea) {
            if(IsTestFixture != null)
                IsTestFixture(this, ea);
        }

        /// <summary>
        /// Handlers decide through the event args. When they supply RowTests, those are added as
        /// they are and no single TestMethod is built. Otherwise a TestMethodCandidate or a plain
        /// TestMethod is created from the args' Method, categories and description. The return
        /// value is IsTestMethod even when RowTests turned out empty.
        /// </summary>
        public bool AddTestMethodIfPossible(IMemberElement method, ITypeElement fixture, ISourceFile file, TestMethodCollection result, SourceTreeResolver resolver) {
            string fileName = file == null ? null : file.Name;
            AddTestMethodEventArgs trigger = new AddTestMethodEventArgs(method, fixture, fileName, resolver);
            OnAddTestMethod(trigger);
            if(trigger.IsTestMethod){
                if(trigger.RowTests != null)
                    result.AddRange(trigger.RowTests);
                else {
                    TestMethod tm = trigger.IsCandidateTestMethod ? new TestMethodCandidate(trigger.Method, this, fixture, fileName, trigger.Categories, trigger.Description) : new TestMethod(trigger.Method, this, fixture, fileName, trigger.Categories, trigger.Description);
                    // If both flags are set, SetResult is called twice, with Ignored first and
                    // Fail second.
                    if(trigger.IsIgnored)
                        tm.SetResult(new TestResult(TestStatus.Ignored));
                    if(trigger.IsFailed)
                        tm.SetResult(new TestResult(TestStatus.Fail));
                    result.Add(tm);
                }
            }
            return trigger.IsTestMethod;
        }

        /// <summary>
        /// The answer is whatever the handlers leave in Supported after the event has been raised.
        /// </summary>
        public bool SupportsProject(IProjectElement project) {
            IsProjectSupportedEventArgs ea = new IsProjectSupportedEventArgs(project);
            OnIsProjectSupported(ea);
            return ea.Supported;
        }

        /// <summary>
        /// A null type or resolver gives false without raising the event.
        /// </summary>
        public bool TypeIsTestFixture(ITypeElement type, SourceTreeResolver resolver) {
            if(type == null || resolver == null)
                return false;
            IsTestFixtureEventArgs ea = new IsTestFixtureEventArgs(type, resolver);
            OnIsTestFixture(ea);
            return ea.TypeIsTestFixture;
        }

        public delegate void IsProjectSupportedEventHandler(object sender, IsProjectSupportedEventArgs ea);
        public delegate void IsTestFixtureEventHandler(object sender, IsTestFixtureEventArgs ea);

        public event IsProjectSupportedEventHandler IsProjectSupported;
        public event IsTestFixtureEventHandler IsTestFixture;
        public event CheckTestMethodEventHandler CheckTestMethod;
        #endregion

        public ExecuteHandler ExecuteTestsHandler;
        public delegate bool CanExecuteHandler(CanExecuteEventArgs args);
        public event CanExecuteHandler CanExecute;
        /// <summary>
        /// Requires both a CanExecute subscriber and an ExecuteTestsHandler. With several
        /// subscribers, the multicast call returns only the last handler's result.
        /// </summary>
        public bool CheckCanExecute(string frameworkPath){
            if(CanExecute == null || ExecuteTestsHandler == null)
                return false;
            return CanExecute(new CanExecuteEventArgs(frameworkPath));
        }
        /// <summary>
        /// Works from the flags alone, without raising any event. With both flags at their default
        /// of true, a public static method passes the visibility check but fails the static check,
        /// and a private instance method fails at visibility. Abstract members, constructors,
        /// destructors and main procedures never qualify.
        /// </summary>
        public bool QualifiesAsTestMethod(IMemberElement method) {
            if(method == null)
                return false;
            if(SupportsVisibleMethodsOnly && 
                (method.Visibility != MemberVisibility.Public &&
                method.Visibility != MemberVisibility.Protected))
                return false;
            if(method.IsAbstract)
                return false;
            //filter Constructor, Destructor,  MainProcedure
            IMethodElement me = method as IMethodElement;
            if(me != null && (me.IsConstructor || me.IsDestructor || me.IsMainProcedure()))
                return false;
            if(SupportsInstanceMethodsOnly && method.IsStatic)
                return false;
            return true;
        }

        public delegate string FindFrameworkPathHandler();
        public event FindFrameworkPathHandler FindFrameworkPath;

        /// <summary>
        /// Returns null when nobody subscribes; with several subscribers, only the last handler's
        /// path is returned.
        /// </summary>
        public string GetFrameworkPath(){
            if(FindFrameworkPath == null)
                return null;
            return FindFrameworkPath();
        }
        /// <summary>
        /// Public so that other code can raise CheckTestMethod, but hidden from IntelliSense by
        /// EditorBrowsable.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void OnAddTestMethod(AddTestMethodEventArgs ea){
            if(CheckTestMethod != null)
                CheckTestMethod(this, ea);
        }

        public delegate void SolutionDataFormedEventHandler(object sender, SolutionDataFormedEventArgs ea);

        /// <summary>
        /// No event args are built when the data is null or nobody is listening.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void OnSolutionDataFormed(SolutionData data) {
            if(data == null || SolutionDataFormed == null)
                return;
            SolutionDataFormedEventArgs ea = new SolutionDataFormedEventArgs(data);
            SolutionDataFormed(this, ea);
        }
        public event SolutionDataFormedEventHandler SolutionDataFormed;

        #region Properties
        protected internal override string ExtensionCategory { get { return "UnitTestProvider"; } }
        /// <summary>
        /// Every language ID is accepted, whatever its value.
        /// </summary>
        public override bool IsLanguageSupported(string languageID) {
            return true;
        }

        /// <summary>
        /// Returns an empty string, not null, when no calling assembly was recorded;
        /// AssemlyLocation returns null in that case instead.
        /// </summary>
        public string AssemblyFullName {
            get {
                if(_CallingAssembly == null)
                    return string.Empty;
                return _CallingAssembly.FullName;
            }
        }
        [Browsable(false)]
        public string AssemlyLocation {
            get {
                if(_CallingAssembly == null)
                    return null;
                return _CallingAssembly.Location;
            }
        }
        /// <summary>
        /// The DefaultValue attributes on these flags match the field initializers, so the property
        /// grid shows changed values in bold and designers skip serializing values left at their
        /// default.
        /// </summary>
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Set to true if the testing framework you're supporting only recognizes public test methods.")]
        public bool SupportsVisibleMethodsOnly {
            get { return _SupportsVisibleMethodsOnly; }
            set { _SupportsVisibleMethodsOnly = value; }
        }
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Set to true if the testing framework you're supporting only recognizes instance test methods (in other words not static, not shared).")]
        public bool SupportsInstanceMethodsOnly {
            get { return _SupportsInstanceMethodsOnly; }
            set { _SupportsInstanceMethodsOnly = value; }
        }
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Set to true if the testing framework you're supporting searching test methods in base types.")]
        public bool SupportsTestsFromBaseTypes {
            get { return _SupportsTestsFromBaseTypes; }
            set { _SupportsTestsFromBaseTypes = value; }
        }
        [DefaultValue(false)]
        [Category("Behavior")]
        [Description("Set to true if the test provider needed 4 .Net Framework")]
        public bool Need4Framework {
            get { return _Need4FW; }
            set { _Need4FW = value; }
        }
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Set to true if the testing framework you're supporting searching test methods in base types from referenced assemblies.")]
        public bool SupportsTestsFromReferencedBaseTypes {
            get { return _SupportsTestsFromReferencedBaseTypes; }
            set { _SupportsTestsFromReferencedBaseTypes = value; }
        }
        /// <summary>
        /// There is no DefaultValue here. The array defaults to just Method and is handed out by
        /// reference, so changing its elements changes this provider's filter.
        /// </summary>
        [Description("Set types of Language Elements used to filter class members")]
        [Category("Behavior")]
        public LanguageElementType[] MemberTypes {
            get { return _MemberTypes; }
            set { _MemberTypes = value; }
        }
        #endregion
    }
}
