/*
 * Declares what a duplicate-code analysis engine offers: forcing or running solution analysis,
 * queueing work, an asynchronous search that reports through a callback, navigating to code,
 * holding the current results, and events for its lifecycle and for new or removed results.
 */
using System;
using System.Windows.Forms;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.UserControls;
using DevExpress.ZenmeRix.Parser;
using DevExpress.ZenmeRix.Parser.CSharp;
using DevExpress.ZenmeRix.Parser.VB;
using DevExpress.ZenmeRix.Services;
using DevExpress.XtraEditors;
using DevExpress.SolriNex.StaticAnalysisTools.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode
{
    /// <summary>
    /// Two layout values, horizontal and vertical, for showing code.
    /// </summary>
    public enum CodeViewOrientation { Horz, Vert }
    public interface IDuplicateCodeAnalysisEngine
    {
        ISolutionInfo GetSolutionInfo();
        void ForceAnalysis();
        void ForceAnalysis(ITaskProgress progress);
        void ForceAnalysis(ITaskProgress progress, SolutionElement solution);
        bool IsActive { get; }
        SolutionElement BeginSolutionAnalysis(ITaskProgress progress, ISolutionInfo solutionInfo);
        void EndSolutionAnalysis();
        void EnqueueTask(SimpleAction taskAction);
        /// <summary>
        /// Returns a sync object the caller can wait on and hands the search result to the
        /// callback; StandAloneEngine calls a method of this shape, waits on the returned object
        /// and keeps the result its callback receives.
        /// </summary>
        ITaskSyncObject SearchForDuplicateCodeAsync(SolutionElement solution, ITaskProgress progress, Action<DuplicateCodeSearchTaskResult> callback);
        void ShowCode(INodeInfo nodeInfo);
        void ShowCodeAndHint(INodeInfo nodeInfo);
        void ShowCode(SourceFile file, SourceRange range);
        void ShowCodeAndHint(SourceFile file, SourceRange range);
        void ShowOptions(IWin32Window parent);
        SourceFile FindSourceFile(String filePath);
        DuplicateCodeSearchTaskResult GetCurrentResults();
        SolutionElement GetCurrentResultsSolution();
        /// <summary>
        /// Takes no arguments, so an implementation must keep its own record of the previous check.
        /// </summary>
        bool CheckChangesWereMadeSinceLastCheck();
        void NewResultsFound(DuplicateCodeSearchTaskResult clusters);
        void ResetState();
        bool CanConsolidateCode { get; }
        bool CanSortClustersByConsolidationAvailability { get; }
        event RemovedDuplicateItemsEventHandler DuplicateCodeItemsRemoved;
        event System.EventHandler NewResultsWereFound;
        event System.EventHandler Suspended;
        event System.EventHandler Resumed;
        event System.EventHandler Started;
        event System.EventHandler Stopped;
        event System.EventHandler AnalysisStarted;
        event System.EventHandler AnalysisStopped;
    }
}
