/*
 * Plugs feature engines into the core. Each Register method stores the given engine in a static
 * slot on a matching services class. It then registers a named demandable item with
 * SolriNex.LoaderEngine using DemandType.Always. Each Unregister method sets one slot back to null
 * and does not touch the loader. FinalizeService, the Service override, nulls a fixed set of ten
 * slots. All state lives in those static slots, not in this instance, so the engine stored last in
 * a slot is the one the rest of the program sees.
 */
using System;
using System.ComponentModel;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.ZenmeRix.CodeStyle;
using DevExpress.ZenmeRix.StatusBar;
using DevExpress.ZenmeRix.XPO;

namespace DevExpress.SolriNex.Core
{
    /// <summary>
    /// EditorBrowsableState.Never hides the type from editor completion lists. Because the class is
    /// sealed and its constructor is internal, code outside this assembly cannot create or subclass
    /// it and must work with an instance it is given.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    public sealed class InterfaceRegistration : Service
    {
        /// <summary>
        /// Declares no fields of its own; any setup is left to the base Service constructor.
        /// </summary>
        internal InterfaceRegistration()
            : base()
        {
        }

        protected internal override void FinalizeService(FinalizeCause cause)
        {
            #region Finalize Generated
            HintServices.Engine = null;
            IntellassistServices.Engine = null;
            LinkedIdentifierServices.Engine = null;
            MarkerServices.Engine = null;
            TextExpansionServices.Engine = null;
            TemplateServices.Engine = null;
            KeyboardServices.Engine = null;
            DialogServices.Engine = null;
            RegExServices.Engine = null;
            CodeStyleServices.Engine = null;
            #endregion
        }

        /// <summary>
        /// Fixed name reported to the Service base. It is not one of the demandable item names
        /// passed to the loader below.
        /// </summary>
        protected internal override string Name
        {
            get { return "Interfaces"; }
        }

        /// <summary>
        /// Every Register method follows this pattern. The slot is assigned first and the loader
        /// item second, so the engine is already reachable through CodeStyleServices.Engine when
        /// the loader records "CodeStyle". There is no null check: passing null empties the slot
        /// but still registers the item. Calling again replaces the earlier engine and repeats the
        /// loader call.
        /// </summary>
        public void RegisterCodeStyleEngine(ICodeStyleServices engine)
        {
            CodeStyleServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "CodeStyle");
        }

        public void RegisterDialogEngine(IDialogEngine engine)
        {
            DialogServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Dialogs");
        }

        public void RegisterDecompilerEngine(IDecompilerEngine engine)
        {
            DecompilerServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Decompiler");
        }

        public void RegisterExpansionEngine(ITextExpansionEngine engine)
        {
            TextExpansionServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Expansions");
        }

        public void RegisterHintingEngine(IHintingEngine engine)
        {
            HintServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Hinting");
        }
        
        public void RegisterIntellassistEngine(IIntellassistEngine engine)
        {
            IntellassistServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Intellassist");
        }
        
        /// <summary>
        /// The engine is stored in LanguageServices.IncParserEngine rather than in an Engine
        /// property, so the parser engine is read from LanguageServices. The loader name is
        /// "IncrementalParser".
        /// </summary>
        public void RegisterIncrementalParserEngine(IIncrementalParserEngine engine)
        {
            LanguageServices.IncParserEngine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "IncrementalParser");
        }
        
        /// <summary>
        /// LinkedIdentifierServices holds two independent slots. Engine is set here, and
        /// MultiDocumentEngine is set by RegisterMultiDocumentLinkedIdentifierEngine. Registering
        /// one leaves the other untouched.
        /// </summary>
        public void RegisterLinkedIdentifierEngine(ILinkedIdentifierEngine engine)
        {
            LinkedIdentifierServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "LinkedIdentifiers");
        }

        public void RegisterAchievementEngine(IAchievementEngine engine)
        {
            AchievementServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Achievements");
        }

        public void RegisterCriteriaEngine(ICriteriaEngine engine)
        {
            CriteriaServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Criteria");
        }

        public void RegisterTextFieldEngine(ITextFieldEngine engine)
        {
            TextFieldServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "TextFields");
        }

        /// <summary>
        /// Sets TestServices.TestRunnerEngine. This slot is separate from
        /// Core.Testing.UnitTestService.Engine, which RegisterUnitTestEngine fills, and the two
        /// register under different loader names.
        /// </summary>
        public void RegisterTestRunnerEngine(ITestRunnerEngine engine)
        {
            TestServices.TestRunnerEngine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "TestRunner");
        }

        public void RegisterMultiDocumentLinkedIdentifierEngine(IMultiDocumentLinkedIdentifierEngine engine)
        {
            LinkedIdentifierServices.MultiDocumentEngine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "MultiDocumentLinkedIdentifiers");
        }

        public void RegisterMarkerEngine(IMarkerEngine engine)
        {
            MarkerServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Markers");
        }

        public void RegisterProfilingEngine(IProfilingEngine engine)
        {
            ProfilingServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Profiling");
        }

        public void RegisterRefactoringEngine(IRefactoringEngine engine)
        {
            RefactoringServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Refactoring");
        }

        public void RegisterRegExEngine(IRegExEngine engine)
        {
            RegExServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "RegEx");
        }

        /// <summary>
        /// The loader records this item as "Key", a name that differs from the method's own
        /// wording, while the engine goes into KeyboardServices.Engine.
        /// </summary>
        public void RegisterShortcutEngine(IShortcutEngine engine)
        {
            KeyboardServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Key");
        }

        public void RegisterTemplateEngine(ITemplateEngine engine)
        {
            TemplateServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Templates");
        }

        public void RegisterXPOEngine(IXPOServices engine)
        {
            XPOServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "XPO");
        }

        /// <summary>
        /// IssueServices carries two slots. CodeIssuesProcessEngine is registered here under
        /// "CodeIssuesProcessEngine". Engine is filled by RegisterCodeSmellEngine under the name
        /// "CodeIssue".
        /// </summary>
        public void RegisterCodeIssuesProcessEngine(ICodeIssuesProcessEngine engine)
        {
            IssueServices.CodeIssuesProcessEngine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "CodeIssuesProcessEngine");
        }

        public void RegisterCodeSmellEngine(ICodeSmellEngine engine)
        {
            IssueServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "CodeIssue");
        }

        public void RegisterContentEngine(IContentService engine)
        {
            ContentServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "Content");
        }

        /// <summary>
        /// The loader name is "FeatureUI". The slot lives on FeatureService, a singular-named class
        /// like ProgressService below, unlike the ...Services classes most other methods use.
        /// </summary>
        public void RegisterFeatureEngine(IFeatureService engine)
        {
            FeatureService.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem( DemandType.Always, "FeatureUI" );
        }

        public void RegisterSmartTagEngine(ISmartTagEngine engine)
        {
            SmartTagServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem( DemandType.Always, "SmartTags" );
        }
        
        public void RegisterProgressEngine( IProgressService engine )
        {
            ProgressService.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem( DemandType.Always, "Progress" );
        }

        /// <summary>
        /// The interface and the service class are both qualified with Core.Testing. The loader
        /// item is named "UnitTestService".
        /// </summary>
        public void RegisterUnitTestEngine(Core.Testing.IUnitTestServiceEngine engine)
        {
            Core.Testing.UnitTestService.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "UnitTestService");
        }
        
        /// <summary>
        /// The engine goes into Core.Replacement.ConfirmChangesService.Engine and is recorded by
        /// the loader as "ConfirmChanges".
        /// </summary>
        public void RegisterConfirmChangesEngine(Core.Replacement.IConfirmChangesEngine engine)
        {
            Core.Replacement.ConfirmChangesService.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "ConfirmChanges");
        }

        public void RegisterColorSchemesEngine( IColorSchemesEngine engine )
        {
            ColorServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem(DemandType.Always, "ColorSchemes");
        }

        public void RegisterStatusBarEngine( IStatusBarEngine engine )
        {
            StatusBarServices.Engine = engine;
            SolriNex.LoaderEngine.RegisterDemandableItem( DemandType.Always, "StatusBar" );
        }

        /// <summary>
        /// Every Unregister method follows this pattern: only the static slot is set to null. The
        /// loader item registered with DemandType.Always stays recorded. No check confirms that the
        /// engine being removed is the one this caller registered, so the call clears whatever
        /// engine currently occupies the slot.
        /// </summary>
        public void UnregisterCodeStyleEngine()
        {
            CodeStyleServices.Engine = null;
        }                     

        public void UnregisterDialogEngine()
        {
            DialogServices.Engine = null;
        }

        public void UnregisterDecompilerEngine()
        {
            DecompilerServices.Engine = null;
        }

        public void UnregisterExpansionEngine()
        {
            TextExpansionServices.Engine = null;
        }

        public void UnregisterHintingEngine()
        {
            HintServices.Engine = null;
        }
        
        public void UnregisterIntellassistEngine()
        {
            IntellassistServices.Engine = null;
        }
        
        /// <summary>
        /// Clears LanguageServices.IncParserEngine, the slot that RegisterIncrementalParserEngine
        /// fills.
        /// </summary>
        public void UnregisterIncrementalParserEngine()
        {
            LanguageServices.IncParserEngine = null;
        }

        public void UnregisterLinkedIdentifierEngine()
        {
            LinkedIdentifierServices.Engine = null;
        }

        public void UnregisterTextFieldEngine()
        {
            TextFieldServices.Engine = null;
        }

        public void UnregisterTestRunnerEngine()
        {
            TestServices.TestRunnerEngine = null;
        }

        /// <summary>
        /// Clears only MultiDocumentEngine; the single-document LinkedIdentifierServices.Engine
        /// stays set.
        /// </summary>
        public void UnregisterMultiDocumentLinkedIdentifierEngine()
        {
            LinkedIdentifierServices.MultiDocumentEngine = null;
        }

        public void UnregisterMarkerEngine()
        {
            MarkerServices.Engine = null;
        }

        public void UnregisterProfilingEngine()
        {
            ProfilingServices.Engine = null;
        }

        public void UnregisterRefactoringEngine()
        {
            RefactoringServices.Engine = null;
        }

        public void UnregisterRegExEngine()
        {
            RegExServices.Engine = null;
        }

        public void UnregisterShortcutEngine()
        {
            KeyboardServices.Engine = null;
        }

        public void UnregisterTemplateEngine()
        {
            TemplateServices.Engine = null;
        }

        public void UnregisterXPOEngine()
        {
            XPOServices.Engine = null;
        }

        public void UnregisterCodeIssuesProcessEngine()
        {
            IssueServices.CodeIssuesProcessEngine = null;
        }

        /// <summary>
        /// Empties IssueServices.Engine, the slot RegisterCodeSmellEngine fills.
        /// CodeIssuesProcessEngine is cleared separately by UnregisterCodeIssuesProcessEngine.
        /// </summary>
        public void UnregisterCodeSmellEngine()
        {
            IssueServices.Engine = null;
        }

        public void UnregisterAchievementEngine()
        {
            AchievementServices.Engine = null;
        }

        public void UnregisterCriteriaEngine()
        {
            CriteriaServices.Engine = null;
        }

        public void UnregisterContentEngine()
        {
            ContentServices.Engine = null;
        }

        /// <summary>
        /// The methods from here on are spelled UnRegister with a capital R, and callers must use
        /// that exact spelling. UnregisterStatusBarEngine at the end uses the lower-case form
        /// again.
        /// </summary>
        public void UnRegisterFeatureEngine()
        {
            FeatureService.Engine = null;
        }

        public void UnRegisterSmartTagEngine()
        {
            SmartTagServices.Engine = null;
        }
        
        public void UnRegisterProgressEngine()
        {
            ProgressService.Engine = null;
        }        
        
        public void UnRegisterUnitTestEngine()
        {
            Core.Testing.UnitTestService.Engine = null;
        }

        public void UnRegisterConfirmChangesEngine()
        {
            Core.Replacement.ConfirmChangesService.Engine = null;
        }

        public void UnRegisterColorSchemesEngine()
        {
            ColorServices.Engine = null;
        }

        /// <summary>
        /// FinalizeService does not clear StatusBarServices.Engine, so within this class only this
        /// call resets it.
        /// </summary>
        public void UnregisterStatusBarEngine()
        {
            StatusBarServices.Engine = null;
        }
    }
}
