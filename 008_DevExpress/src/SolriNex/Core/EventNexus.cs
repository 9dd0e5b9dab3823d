/*
 * Declares three key enumerations that name the groups of events and the individual events, and
 * inside VSEventManager a set of sink classes that turn Visual Studio automation callbacks into
 * calls to FireHandler with an EventKey and the callback's own arguments. Most sinks pass
 * arguments straight through, but several hold state or change results. The debugger handlers copy
 * a handler-chosen exception action back to the caller, and the solution sink suppresses repeated
 * Opened callbacks and project additions while no solution is open. The window sink keeps a
 * most-recent-last list of code and designer windows so it can report an activation when the top
 * one closes. The VSCore solution sink subscribes to solution manager events in Start and removes
 * them in Stop; CR aliases the core object used for the idle timer, window tests and version
 * checks.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Reflection.Emit;
using System.Windows.Forms;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Core.Events;
using DevExpress.ZenmeRix.Parser;
using CR = DevExpress.SolriNex.Core.SolriNex;
using VSAUTOCOMPLETE = System.Int32;
using VSBUILDSTATE = System.Int32;
using VSDEBUGCONTEXT = System.Int32;
using VSDEBUGGEROPERATIONS = System.Int32;
using VSFINDRESULT = System.Int32;
using VSITEMCHANGEKIND = System.Int32;
using VSLANGCFG = System.Int32;
using VSLANGCRLFHANDLING = System.Int32;
using VSLANGINDENTSTYLE = System.Int32;
using VSLANGLINETABS = System.Int32;
using VSSTARTUPSTATE = System.Int32;
using VsTaskRunContext = System.Int32;

using Res = DevExpress.SolriNex.Core.Res;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Common.EventsArgs;

namespace DevExpress.SolriNex.Core
{
    public static partial class EventNexus
    {
        /// <summary>
        /// Names groups of Visual Studio event sources; several members match sink classes declared
        /// below, such as Document, Find, Solution and Window. Members take implicit values from 0
        /// in declaration order.
        /// </summary>
        public enum VSEventGroup
        {
            Build,
            Command,
            Debugger,
            Document,
            DTE,
            Find,
            MiscellaneousFile,
            OutputWindow,
            ProjectItem,
            Selection,
            Solution,
            SolutionItem,
            TextEditor,
            Window,
            VSCoreSolution
        }

        /// <summary>
        /// Keys for events raised by the extension itself rather than by a DTE sink, hidden from
        /// IntelliSense by EditorBrowsable Never but still usable in code. Values are implicit and
        /// sequential, so inserting a member shifts the numeric value of every member after it.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public enum SolriNexEventKey
        {
            CaretMoved,
            SelectionChanged,
            ClipboardChanged,
            BeforeCommandExecute,
            AfterCommandExecute,
            DocumentClosing,
            DocumentOpened,
            DocumentOpening,
            DocumentRenamed,
            DocumentSaved,
            InternalDocumentActivated,
            InternalDocumentDeactivated,
            DocumentActivated,
            DocumentDeactivated,
            InternalTextDocumentActivated,
            InternalTextDocumentDeactivated,
            TextDocumentActivated,
            TextDocumentDeactivated,
            TextDocumentReloaded,
            InternalEditorFontChanged,
            EditorFontChanged,
            EditorIdle,
            EditorMouseEnter,
            EditorMouseLeave,
            EditorMouseHover,
            EditorMouseDown,
            EditorMouseDoubleClick,
            EditorMouseUp,
            EditorMouseMove,
            EditorMouseWheel,
            EditorSizeChanged,
            EditorZoomLevelChanged,
            CreateTile,
            EditorValidateClipRegion,
            EditorValidateLanguageElementClipRegion,
            EditorPaint,
            EditorPaintForeground,
            EditorPaintBackground,
            EditorScrolled,
            EditorSetCursor,
            EditorMappingChanged,
            SolriNexLoaded,
            HookWindowActivate,
            HookWindowCreate,
            HookWindowDestroy,
            HookWindowSetFocus,
            IntellisenseActivated,
            IntellisenseDeactivated,
            TipWindowActivated,
            TipWindowDeactivated,
            DesignerActivated,
            DesignerDeactivated,
            DesignerCreated,
            DesignerClosing,
            TextViewCreated,
            TextViewActivated,
            TextViewDeactivated,
            MenuActivated,
            MenuDeactivated,
            MarkerDropped,
            MarkerCollected,
            GetAutoDeclareInfo,
            BeforeAutoDeclare,
            ShortcutsHintShow,
            ShortcutsHintHide,
            BeforeParse,
            AfterParse,
            AfterPreprocessMacro,
            ProcessTemplateExpansion,
            BeforeTemplateExpand,
            AfterTemplateExpand,

            KeyPressed,
            KeyDown,
            KeyUp,
            ModifierKeyStateChanged,
            LockKeyStateChanged,
            OptionsChanged,

            DocumentExtensionChanged,
            DocumentLanguageChanged,
            PreTextChanged,
            TextChanged,
            PreliminaryTextChangeCommit,
            FinalTextChangeCommit,
            PostTextChanged,
            EditorPaintLanguageElement,
            EditorPaintString,
            EditorPaintComment,
            EditorPaintXmlDocComment,
            EditorCharacterTyping,
            EditorCharacterTyped,
            EditorCharacterCancelled,

            /// <summary>
            /// Marking a single member with EditorBrowsable Never only hides it from completion
            /// lists; it keeps its place in the numbering and can still be referenced by name.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            TemplateUndoContextOpened,
            [EditorBrowsable(EditorBrowsableState.Never)]
            TemplateUndoContextClosing,
            [EditorBrowsable(EditorBrowsableState.Never)]
            ParserSuspended,

            [EditorBrowsable(EditorBrowsableState.Never)]
            ParserResumed,
            [EditorBrowsable(EditorBrowsableState.Never)]
            BeforeTextExpansion,
            [EditorBrowsable(EditorBrowsableState.Never)]
            AfterTextExpansion,
            [EditorBrowsable(EditorBrowsableState.Never)]
            TextExpansionsStarted,
            [EditorBrowsable(EditorBrowsableState.Never)]
            TextExpansionsFinished,

            /// <summary>
            /// SolriNexStateChanged and the two activation keys follow the hidden block, so their
            /// values depend on how many hidden members precede them.
            /// </summary>
            SolriNexStateChanged,
            VisualStudioDeactivated,
            VisualStudioActivated,

            // References Notifications
            ReferenceAdded,
            ReferenceChanged,
            ReferenceRemoved,
            ImportAdded,
            ImportRemoved,

            UndoExecuting,
            UndoExecuted,
            RedoExecuting,
            RedoExecuted,
            RegionsCollapsed,
            RegionsExpanded,
            LanguageElementActivated,

            GetAvailableShortcuts,
            PopupMemberMenu,

            LinkedIdentifierActivated,
            LinkedIdentifierDeactivated,
            LinkedIdentifierItemActivated,
            LinkedIdentifierItemDeactivated,
            LinkedIdentifierChanged,
            LinkedIdentifierCommitted,
            LinkedIdentifierDispose,

            RefactoringActivated,
            RefactoringDeactivated,
            ContentProviderExecuted,
            AchievementChanged,
            AchievementCheckEnabled,
            AchievementCheckDisabled,
            CriteriaUpdated,

            MenuShown,
            MenuHidden,
            MenuItemFocused,

            FeatureInvoked,

            SolutionConfigurationChanged,

            PreFilterKeyPressedEvent,

            SmartTagShowing,
            SmartTagHiding,
            SmartTagMenuHiding,

            LanguageOptionsChanged,
            SetNewOptionPage,

            SolutionParsed,
            ProjectParsed,

            TextBufferAdded,
            TextBufferRemoved,
            TextBufferRemoving,
            TextBufferChanging,
            TextBufferChanged,
            TextBufferChangeCancelled,
            TextBufferRenamed,
            TextBufferChangesCommitted,

            UndoActionExecuting,
            UndoActionExecuted,
            UndoActionCancelled,

            RedoActionExecuting,
            RedoActionExecuted,
            RedoActionCancelled,

            TextFieldActivated,
            TextFieldDeactivated,
            TextFieldChanged,
            TextFieldCommitted,
            TextFieldDeleted,

            AllTextFieldsCommitted,

            CommandExecuting,
            CommandExecuted,
            AfterAddSolutionFiles,
            AfterRemoveSolutionFiles,
            AfterRenameSolutionFiles,
            AfterAddSolutionDirectories,
            AfterRemoveSolutionDirectories,
            AfterRenameSolutionDirectories,

            SolutionBuildStarting,
            SolutionBuildDone,

            ZenmeRixLoaded,
            ZenmeRixUnloading,

            VsTextEditPaneCreate,
            VsTextEditPaneBeforeDestroy,
            VsTextEditPaneDestroy,

            [EditorBrowsable(EditorBrowsableState.Never)]
            FontAndColorPrefsChanged,
            [EditorBrowsable(EditorBrowsableState.Never)]
            AfterFontAndColorPrefsChanged,

            EditorContextMenuShowing,

            BeforeCheckRefactoringAvailability,
            AfterCheckRefactoringAvailability,
            ActiveLanguageChanged,

            StructureChanged,
            BeforeCacheElementUpdate,
            AfterCacheElementUpdate,

            [EditorBrowsable(EditorBrowsableState.Never)]
            CodeIssueChecked,
            [EditorBrowsable(EditorBrowsableState.Never)]
            FileChecked,
            [EditorBrowsable(EditorBrowsableState.Never)]
            ChangeChecked,
            [EditorBrowsable(EditorBrowsableState.Never)]
            SolutionWideAnalysisStarted,
            [EditorBrowsable(EditorBrowsableState.Never)]
            SolutionWideAnalysisStopped,
            [EditorBrowsable(EditorBrowsableState.Never)]
            SolutionWideAnalysisDone,
            [EditorBrowsable(EditorBrowsableState.Never)]
            CodeIssueSuppressionChanged,

            [EditorBrowsable(EditorBrowsableState.Never)]
            ProjectItemParsed,
            [EditorBrowsable(EditorBrowsableState.Never)]
            ProjectItemLoaded,
            [EditorBrowsable(EditorBrowsableState.Never)]
            ProjectConfigurationChanged,

            /// <summary>
            /// DocumentSetText and the following keys continue the same implicit numbering; the
            /// EventKey enum below has its own separate numbering starting at 0.
            /// </summary>
            DocumentSetText,
            FilesInvalidatedAfterConfigurationChange,
            ZenmeRixLoadedEventFired,
            FeatureAdvising,
            BeforeFeatureAdvise,
            AfterFeatureAdvise,

            [EditorBrowsable(EditorBrowsableState.Never)]
            MSPPTQuickFindUpdated,
            BeforeActionExecute,
            AfterActionExecute,
            ColorSettingsChanged,
            VCProjectContextActivated,
            VBProjectContextActivated,
            WebProjectContextActivated,
            HintsAppearanceChanged,
            [EditorBrowsable(EditorBrowsableState.Never)]
            DelegateMethodGenerated
        }

        /// <summary>
        /// Keys passed to FireHandler by the sinks below. Names such as DocumentClosing also exist
        /// in SolriNexEventKey, but as members of separate enum types they are distinct keys and
        /// are not interchangeable.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public enum EventKey
        {
            BuildBegin,
            BuildDone,
            BuildProjectBegin,
            BuildProjectDone,
            DebuggerContextChanged,
            DebuggerEnterBreakMode,
            DebuggerEnterDesignMode,
            DebuggerEnterRunMode,
            DebuggerExceptionNotHandled,
            DebuggerExceptionThrown,
            DTEModeChanged,
            DTEBeginShutdown,
            DTEMacrosRuntimeReset,
            DTEStartupComplete,
            /// <summary>
            /// These four document keys are raised only by DocumentEventSink, one for each of its
            /// callbacks.
            /// </summary>
            DocumentClosing,
            DocumentOpened,
            DocumentOpening,
            DocumentSaved,
            FindDone,
            MiscFileAdded,
            MiscFileRemoved,
            MiscFileRenamed,
            OutputWindowPaneAdded,
            OutputWindowPaneClearing,
            OutputWindowPaneUpdated,
            ProjectItemAdded,
            ProjectItemRemoved,
            ProjectItemRenamed,
            ProjectSelectionChange,
            /// <summary>
            /// SolutionAfterClosing and SolutionOpened are the two keys that also move the solution
            /// sink's open flag.
            /// </summary>
            SolutionAfterClosing,
            SolutionBeforeClosing,
            SolutionOpened,
            SolutionProjectAdded,
            SolutionProjectRemoved,
            SolutionProjectRenamed,
            SolutionQueryClose,
            SolutionRenamed,
            SolutionItemAdded,
            SolutionItemRemoved,
            SolutionItemRenamed,
            TextEditorLineChanged,
            /// <summary>
            /// WindowActivated is raised both for a real DTE activation and, by CloseWindow, when
            /// the top tracked window closes.
            /// </summary>
            WindowActivated,
            WindowClosing,
            WindowCreated,
            WindowMoved,
            FarCacheChanged,
            FarCacheInSync,
            DecorateLanguageElement,
            DecorateCodeIssue,
            DecorateEditor,
            ModalDialogActivated,
            ModalDialogDeActivated,
            BeforeProjectElementRemove,
            ReplacementStateChanged,
            FileChanged,
            /// <summary>
            /// Raised by ehOpened right after SolutionOpened, so handlers of this key run only once
            /// all SolutionOpened handlers have returned.
            /// </summary>
            SolutionOpenedEventFired
        }

        private partial class VSEventManager
        {
            private partial class DebuggerEventSink : VSEventSink
            {
                /// <summary>
                /// The handler arguments hold the incoming exception action; a handler may change
                /// ea.ExceptionAction, and the result is written back to the ref parameter so the
                /// caller receives that choice.
                /// </summary>
                private void ehOnExceptionNotHandled(string exceptionType, string name, int code, string description, ref EnvDTE.dbgExceptionAction exceptionAction)
                {
                    DebuggerExceptionEventArgs ea = new DebuggerExceptionEventArgs(exceptionType, name, code, description, exceptionAction);

                    FireHandler(EventKey.DebuggerExceptionNotHandled, ea);

                    // Writing only when the value differs gives the same result as an
                    // unconditional copy; with no handler change the caller's action stays as it
                    // was.
                    if (exceptionAction != ea.ExceptionAction)
                        exceptionAction = ea.ExceptionAction;
                }

                /// <summary>
                /// Same pattern as ehOnExceptionNotHandled, but under the DebuggerExceptionThrown
                /// key; handlers can still override the action through ea.
                /// </summary>
                private void ehOnExceptionThrown(string exceptionType, string name, int code, string description, ref EnvDTE.dbgExceptionAction exceptionAction)
                {
                    DebuggerExceptionEventArgs ea = new DebuggerExceptionEventArgs(exceptionType, name, code, description, exceptionAction);

                    FireHandler(EventKey.DebuggerExceptionThrown, ea);

                    if (exceptionAction != ea.ExceptionAction)
                        exceptionAction = ea.ExceptionAction;
                }
            }

            private class DocumentEventSink : VSEventSink
            {
                /// <summary>
                /// Holds the DTE document events object, whose callbacks match the eh methods in
                /// this class.
                /// </summary>
                private EnvDTE.DocumentEvents m_DocumentEvents;

                protected override string Name { get { return "Document"; } }

                /// <summary>
                /// The idle timer is paused while DocumentClosing handlers run; the finally block
                /// restarts it even if a handler throws, so a failing handler cannot leave the
                /// timer off.
                /// </summary>
                private void ehDocumentClosing(EnvDTE.Document Document)
                {
                    CR.EditorIdleMonitor.DisableIdleTimer();
                    try
                    {
                        FireHandler(EventKey.DocumentClosing, Document);
                    }
                    finally
                    {
                        CR.EditorIdleMonitor.ResumeIdleTimer();
                    }
                }

                private void ehDocumentOpened(EnvDTE.Document Document)
                {
                    FireHandler(EventKey.DocumentOpened, Document);
                }

                /// <summary>
                /// This callback carries only the path and the read-only flag, and both go to the
                /// handlers as separate arguments rather than as a document object.
                /// </summary>
                private void ehDocumentOpening(string documentPath, bool readOnly)
                {
                    FireHandler(EventKey.DocumentOpening, documentPath, readOnly);
                }

                private void ehDocumentSaved(EnvDTE.Document document)
                {
                    FireHandler(EventKey.DocumentSaved, document);
                }
            }

            private class DTEEventSink : VSEventSink
            {
                private EnvDTE.DTEEvents m_DTEEvents;

                protected override string Name { get { return "DTE"; } }

                /// <summary>
                /// The cast targets the type the value already has, so handlers get the mode
                /// exactly as DTE passed it, which is the previous mode as the parameter name says.
                /// </summary>
                private void ehModeChanged(EnvDTE.vsIDEMode LastMode)
                {
                    FireHandler(EventKey.DTEModeChanged, (EnvDTE.vsIDEMode)LastMode);
                }

                /// <summary>
                /// Shutdown, macros reset and startup callbacks carry no data, so their keys fire
                /// with no arguments.
                /// </summary>
                private void ehOnBeginShutdown()
                {
                    FireHandler(EventKey.DTEBeginShutdown);
                }

                private void ehOnMacrosRuntimeReset()
                {
                    FireHandler(EventKey.DTEMacrosRuntimeReset);
                }

                private void ehOnStartupComplete()
                {
                    FireHandler(EventKey.DTEStartupComplete);
                }
            }

            private class FindEventSink : VSEventSink
            {
                private EnvDTE.FindEvents m_FindEvents;

                protected override string Name { get { return "Find"; } }

                /// <summary>
                /// The result is passed on unchanged together with the cancelled flag, in that
                /// order.
                /// </summary>
                private void ehFindDone(EnvDTE.vsFindResult result, bool cancelled)
                {
                    FireHandler(EventKey.FindDone, (EnvDTE.vsFindResult)result, cancelled);
                }
            }

            private class MiscellaneousFileEventSink : VSEventSink
            {
                /// <summary>
                /// Uses the same DTE project items event type as the solution items sink, but its
                /// callbacks map to the MiscFile keys.
                /// </summary>
                private EnvDTE.ProjectItemsEvents m_MiscellaneousFilesEvents;

                protected override string Name { get { return "Miscellaneous Files"; } }

                private void ehItemAdded(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.MiscFileAdded, ProjectItem);
                }

                private void ehItemRemoved(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.MiscFileRemoved, ProjectItem);
                }

                /// <summary>
                /// Handlers receive the item and its old name; the new name has to come from the
                /// item.
                /// </summary>
                private void ehItemRenamed(EnvDTE.ProjectItem ProjectItem, string OldName)
                {
                    FireHandler(EventKey.MiscFileRenamed, ProjectItem, OldName);
                }
            }

            private class OutputWindowEventSink : VSEventSink
            {
                private EnvDTE.OutputWindowEvents m_OutputWindowEvents;

                protected override string Name { get { return "Output Window"; } }

                /// <summary>
                /// The three pane callbacks each forward the pane object under their own key.
                /// </summary>
                private void ehPaneAdded(EnvDTE.OutputWindowPane Pane)
                {
                    FireHandler(EventKey.OutputWindowPaneAdded, Pane);
                }

                private void ehPaneClearing(EnvDTE.OutputWindowPane Pane)
                {
                    FireHandler(EventKey.OutputWindowPaneClearing, Pane);
                }

                private void ehPaneUpdated(EnvDTE.OutputWindowPane Pane)
                {
                    FireHandler(EventKey.OutputWindowPaneUpdated, Pane);
                }
            }

            private partial class ProjectItemEventSink : VSEventSink
            {
                /// <summary>
                /// Created fresh in Start, so each start of this sink begins with an empty table.
                /// </summary>
                private Hashtable m_ProjectItemEventsTable;

                /// <summary>
                /// Replaces the table, writes a log line and then makes four AddProjectItemEvents
                /// calls, each pairing an event object name with a language label: Visual Basic,
                /// J#, C# and web site projects.
                /// </summary>
                protected override void Start()
                {
                    // The table must exist before the AddProjectItemEvents calls below, since it
                    // is assigned here first.
                    m_ProjectItemEventsTable = DevExpress.ZenmeRix.Collections.DictionaryFactory.CreateAdaptiveHash();

                    DevExpress.SolriNex.Diagnostics.Events.Log.Send("Hooking project item events.");

                    AddProjectItemEvents("VBProjectItemsEvents", "Visual Basic .NET");
                    AddProjectItemEvents("VJSharpProjectItemsEvents", "Visual J#");
                    AddProjectItemEvents("CSharpProjectItemsEvents", "Visual C#");
                    AddProjectItemEvents("WebsiteItemsEvents", "Visual Studio 2005 Web Projects");
                }

                protected override string Name { get { return "Project Items"; } }

                private void ehItemAdded(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.ProjectItemAdded, ProjectItem);
                }

                private void ehItemRemoved(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.ProjectItemRemoved, ProjectItem);
                }

                /// <summary>
                /// Forwarded under ProjectItemRenamed with the old name, separately from the
                /// miscellaneous and solution item sinks that receive the same DTE callback shape.
                /// </summary>
                private void ehItemRenamed(EnvDTE.ProjectItem ProjectItem, string OldName)
                {
                    FireHandler(EventKey.ProjectItemRenamed, ProjectItem, OldName);
                }
            }

            private class SelectionEventSink : VSEventSink
            {
                private EnvDTE.SelectionEvents m_SelectionEvents;

                protected override string Name { get { return "Selection"; } }

                /// <summary>
                /// The selection callback carries no data, so ProjectSelectionChange fires without
                /// arguments and handlers must read the current selection themselves.
                /// </summary>
                private void ehOnChange()
                {
                    FireHandler(EventKey.ProjectSelectionChange);
                }
            }

            private class SolutionEventSink : VSEventSink
            {
                private EnvDTE.SolutionEvents m_SolutionEvents;
                /// <summary>
                /// True between an accepted Opened callback and the next AfterClosing; it
                /// suppresses duplicate opened events and gates project additions.
                /// </summary>
                private bool _IsSolutionOpened;

                protected override string Name { get { return "Solution"; } }

                /// <summary>
                /// Handlers run while the flag is still true, and it is cleared only afterwards,
                /// which lets the next Opened callback fire again.
                /// </summary>
                private void ehAfterClosing()
                {
                    FireHandler(EventKey.SolutionAfterClosing);
                    _IsSolutionOpened = false;
                }

                private void ehBeforeClosing()
                {
                    FireHandler(EventKey.SolutionBeforeClosing);
                }

                /// <summary>
                /// For example, two Opened callbacks with no AfterClosing between them fire
                /// SolutionOpened and SolutionOpenedEventFired once only; the second call returns
                /// at the check.
                /// </summary>
                private void ehOpened()
                {
                    if (_IsSolutionOpened)
                        return;

                    // The flag is set before the handlers run, so a nested Opened callback raised
                    // during them returns early instead of firing twice.
                    _IsSolutionOpened = true;
                    FireHandler(EventKey.SolutionOpened);
                    FireHandler(EventKey.SolutionOpenedEventFired);
                }

                /// <summary>
                /// Project additions reported while the flag is false, before Opened or after
                /// AfterClosing, produce no event; removals and renames below are forwarded without
                /// this check.
                /// </summary>
                private void ehProjectAdded(EnvDTE.Project Project)
                {
                    if (!_IsSolutionOpened)
                        return;
                    FireHandler(EventKey.SolutionProjectAdded, Project);
                }

                private void ehProjectRemoved(EnvDTE.Project Project)
                {
                    FireHandler(EventKey.SolutionProjectRemoved, Project);
                }

                private void ehProjectRenamed(EnvDTE.Project Project, string OldName)
                {
                    FireHandler(EventKey.SolutionProjectRenamed, Project, OldName);
                }

                private void ehQueryCloseSolution(ref bool cancel)
                {
                    // cancel is passed to the handlers in an argument array and read back afterwards.
                    object[] args = new object[] { cancel };
                    // Handlers cancel by storing true in args[0]; the slot must still hold a bool
                    // when they return, or the unboxing cast on the next line throws.
                    FireHandler(EventKey.SolutionQueryClose, args);
                    cancel = (bool)args[0];
                }

                /// <summary>
                /// Only the old name is supplied; the new name has to be read from the solution
                /// itself.
                /// </summary>
                private void ehRenamed(string OldName)
                {
                    FireHandler(EventKey.SolutionRenamed, OldName);
                }
            }

            private class SolutionItemEventSink : VSEventSink
            {
                /// <summary>
                /// Same DTE event type as the miscellaneous files sink, here mapped to the
                /// SolutionItem keys.
                /// </summary>
                private EnvDTE.ProjectItemsEvents m_SolutionItemEvents;

                protected override string Name { get { return "Solution Items"; } }

                private void ehItemAdded(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.SolutionItemAdded, ProjectItem);
                }

                private void ehItemRemoved(EnvDTE.ProjectItem ProjectItem)
                {
                    FireHandler(EventKey.SolutionItemRemoved, ProjectItem);
                }

                private void ehItemRenamed(EnvDTE.ProjectItem ProjectItem, string OldName)
                {
                    FireHandler(EventKey.SolutionItemRenamed, ProjectItem, OldName);
                }
            }

            private class TextEditorEventSink : VSEventSink
            {
                private EnvDTE.TextEditorEvents m_TextEditorEvents;

                protected override string Name { get { return "Text Editor"; } }

                /// <summary>
                /// The int hint is cast to LineChangedHints so handlers receive a typed value; the
                /// cast does no range check, so bits outside the enum pass through unchanged.
                /// </summary>
                private void ehLineChanged(EnvDTE.TextPoint StartPoint, EnvDTE.TextPoint EndPoint, int Hint)
                {
                    FireHandler(EventKey.TextEditorLineChanged, StartPoint, EndPoint, (LineChangedHints)Hint);
                }
            }

            private class WindowEventSink : VSEventSink
            {
                private EnvDTE.WindowEvents m_WindowEvents;
                /// <summary>
                /// Most-recent-last list of tracked windows: the last element is the window most
                /// recently created or activated, and no window appears twice.
                /// </summary>
                private List<EnvDTE.Window> m_OpenedWindows;

                /// <summary>
                /// The list is created here, so the null checks in the helpers below only matter if
                /// it is later set to null.
                /// </summary>
                public WindowEventSink()
                {
                    m_OpenedWindows = new List<EnvDTE.Window>();
                }

                protected override string Name { get { return "Window"; } }

                /// <summary>
                /// Returns null when no window is tracked, which CloseWindow uses to skip the
                /// synthetic activation.
                /// </summary>
                private EnvDTE.Window PeekWindow()
                {
                    if (m_OpenedWindows == null || m_OpenedWindows.Count == 0)
                        return null;
                    return m_OpenedWindows[m_OpenedWindows.Count - 1];
                }

                /// <summary>
                /// Moves an already tracked window to the end instead of adding a second copy; for
                /// example [A, B] with A pushed becomes [B, A].
                /// </summary>
                private void PushWindow(EnvDTE.Window window)
                {
                    if (window == null || m_OpenedWindows == null)
                        return;
                    if (m_OpenedWindows.Contains(window))
                        m_OpenedWindows.Remove(window);
                    m_OpenedWindows.Add(window);
                }

                /// <summary>
                /// One Remove is enough because PushWindow never stores duplicates; an untracked
                /// window is ignored.
                /// </summary>
                private void RemoveWindow(EnvDTE.Window window)
                {
                    if (window == null || m_OpenedWindows == null)
                        return;
                    if (m_OpenedWindows.Contains(window))
                        m_OpenedWindows.Remove(window);
                }

                /// <summary>
                /// Only designer, code, HTML code and HTML designer windows are tracked; all other
                /// windows are rejected and never affect the list.
                /// </summary>
                private bool CanPushWindow(EnvDTE.Window window)
                {
                    return window != null && (CR.Windows.IsDesigner(window) || CR.Windows.IsCodeWindow(window) || CR.Windows.IsHTMLCodeWindow(window) || CR.Windows.IsHTMLDesigner(window));
                }

                /// <summary>
                /// Does nothing before VS2010 or for a null window; otherwise a window of a tracked
                /// kind is pushed as the newest entry.
                /// </summary>
                private void CreateWindow(EnvDTE.Window window)
                {
                    if ((window == null) || (CR.VSSettings.VersionAtLeast(VisualStudioVersion.VS2010) == false))
                        return;
                    if (CanPushWindow(window))
                        PushWindow(window);
                }

                /// <summary>
                /// Takes lostFocus first, the reverse of ehWindowActivated's parameter order; only
                /// gotFocus is used, and it becomes the newest entry when it is a tracked kind.
                /// </summary>
                private void ActivateWindow(EnvDTE.Window lostFocus, EnvDTE.Window gotFocus)
                {
                    if ((gotFocus == null) || (CR.VSSettings.VersionAtLeast(VisualStudioVersion.VS2010) == false))
                        return;
                    if (CanPushWindow(gotFocus))
                        PushWindow(gotFocus);
                }

                /// <summary>
                /// When the closed window is the newest entry, the one below it becomes the
                /// activated window. For example [A, B, C] closing C leaves [A, B] and fires
                /// WindowActivated with B gaining and C losing focus; closing B leaves [A, C] and
                /// fires nothing.
                /// </summary>
                private void CloseWindow(EnvDTE.Window window)
                {
                    if ((window == null) || (CR.VSSettings.VersionAtLeast(VisualStudioVersion.VS2010) == false))
                        return;

                    EnvDTE.Window peekedWindow = PeekWindow();
                    // A closed window that is not the newest entry, or is not tracked at all, is
                    // just dropped with no event.
                    if (peekedWindow != window)
                    {
                        RemoveWindow(window);
                        return;
                    }

                    RemoveWindow(window);
                    EnvDTE.Window gotFocus = PeekWindow();
                    // If the closed window was the only entry, the list is now empty and no
                    // activation is reported.
                    if (gotFocus != null)
                        FireHandler(EventKey.WindowActivated, gotFocus, window);
                }

                /// <summary>
                /// Forwards gaining window first and losing window second, the same order
                /// CloseWindow uses for its synthetic activation.
                /// </summary>
                private void ehWindowActivated(EnvDTE.Window GotFocus, EnvDTE.Window LostFocus)
                {
                    FireHandler(EventKey.WindowActivated, GotFocus, LostFocus);
                }

                private void ehWindowClosing(EnvDTE.Window Window)
                {
                    FireHandler(EventKey.WindowClosing, Window);
                }

                private void ehWindowCreated(EnvDTE.Window Window)
                {
                    FireHandler(EventKey.WindowCreated, Window);
                }

                /// <summary>
                /// Position and size go to handlers in the order top, left, width, height, not the
                /// usual left-first order.
                /// </summary>
                private void ehWindowMoved(EnvDTE.Window Window, int Top, int Left, int Width, int Height)
                {
                    FireHandler(EventKey.WindowMoved, Window, Top, Left, Width, Height);
                }
            }

            /// <summary>
            /// Listens to the solution manager instead of a DTE event object. Start and Stop must
            /// be paired: each Start adds both handlers, so two Starts without a Stop would run
            /// each handler twice per event.
            /// </summary>
            private class VSCoreSolutionEventSink : VSEventSink
            {
                protected override void Start()
                {
                    DevExpress.SolriNex.VSCore.Manager.Solution.ActiveConfigurationChanged += ehActiveConfigurationChanged;
                    DevExpress.SolriNex.VSCore.Manager.Solution.ProjectConfigurationChanged += ehProjectConfigurationChanged;
                }

                /// <summary>
                /// Removing the same method groups creates equal delegates, so this detaches
                /// exactly what Start attached.
                /// </summary>
                protected override void Stop()
                {
                    DevExpress.SolriNex.VSCore.Manager.Solution.ActiveConfigurationChanged -= ehActiveConfigurationChanged;
                    DevExpress.SolriNex.VSCore.Manager.Solution.ProjectConfigurationChanged -= ehProjectConfigurationChanged;
                }

                protected override string Name { get { return "VSCore Solution"; } }

                /// <summary>
                /// Unlike the other handlers, this one wraps the configuration name in
                /// SolutionConfigurationChangedEventArgs and calls OnSolutionConfigurationChanged
                /// instead of FireHandler.
                /// </summary>
                private void ehActiveConfigurationChanged(string name)
                {
                    OnSolutionConfigurationChanged(new SolutionConfigurationChangedEventArgs(name));
                }

                /// <summary>
                /// The event args object from the solution manager goes to handlers without being
                /// wrapped.
                /// </summary>
                private void ehProjectConfigurationChanged(ProjectConfigurationChangedEventArgs ea)
                {
                    // Fires under a SolriNexEventKey, not an EventKey, because
                    // ProjectConfigurationChanged is defined only in the SolriNexEventKey enum.
                    FireHandler(SolriNexEventKey.ProjectConfigurationChanged, ea);
                }

            }
        }
    }
}
