/*
 * Runs duplicate-code analysis over a Visual Studio solution outside the IDE by wrapping a
 * DuplicateCodeEngine behind IDuplicateCodeAnalysisEngine. Start registers C# parser services,
 * installs a settings provider from the saved options and creates the engine, so it must come
 * before any search or EnqueueTask call; Stop tears these down, and ResetState does both.
 * ForceAnalysis picks a solution, asking the user when none is given, and queues its loading on
 * the engine. It then runs an asynchronous search whose callback trims unused parser data, diffs
 * the new result against the last one, and raises NewResultsWereFound and AnalysisStopped.
 * _CurrentSolution and _CurrentResult hold the solution and result of the latest finished run.
 */
#region Using Directives

using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;
using System.Diagnostics;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.UserControls;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.FindReferences;
using DevExpress.SolriNex.Common;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.ZenmeRix.StandAlone;
using DevExpress.ZenmeRix.Logging;
using DevExpress.ZenmeRix.StandAlone.CodeAnalysis;
using System.Windows.Forms;
using DevExpress.SolriNex.UserControls.Controls.NodeNavigator;
using DevExpress.SolriNex.UserControls.Controls.SourceEditor;
using DevExpress.SolriNex.UserControls.Controls.SourceEditor.EditorActions;
using DevExpress.SolriNex.UserControls.Controls.SourceEditor.Snippets;
using DevExpress.SolriNex.Core.Options;
using DevExpress.ZenmeRix.Options;
using DevExpress.SolriNex.Core.Options.AppDuplicateCodeOptions;
using DevExpress.SolriNex.StructuralParser.EditorAdapters;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.CodeConsolidation;
using DevExpress.ZenmeRix.Threading;

#endregion Using Directives

using VisualStudioVersion = DevExpress.SolriNex.StructuralParser.VisualStudioVersion;
namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode
{
    public class StandAloneDuplicateCodeAnalysisEngine : IDuplicateCodeAnalysisEngine
	{
        // Fields ...
        TestSolutionInfo _SolutionInfo;
        
        /// <summary>
        /// Taken from ParserServices when Start runs, so it is null until then.
        /// </summary>
        IStringService _StringService;
        /// <summary>
        /// Created by Start and set to null by Stop; every search and EnqueueTask call goes through
        /// it, and IsActive is true only while it is set.
        /// </summary>
        DuplicateCodeEngine _Engine;
        /// <summary>
        /// Holds the last finished search result. DropRemovedDuplicates replaces it, the
        /// ForceAnalysis callback assigns it again, and ResetState clears it.
        /// </summary>
        DuplicateCodeSearchTaskResult _CurrentResult;
        /// <summary>
        /// Cache for BeginSolutionAnalysis; EndSolutionAnalysis clears it so that the next begin
        /// loads the solution again.
        /// </summary>
        SolutionElement _CurrentSolution;

        /// <summary>
        /// The instance registers itself with DuplicateCodeService as soon as it is built, before
        /// Start has created the underlying engine.
        /// </summary>
        public StandAloneDuplicateCodeAnalysisEngine()
        {
            DuplicateCodeService.RegisterDuplicateCodeEngine(this);
        }

        /// <summary>
        /// Sets _SolutionInfo, which Stop later closes, but the returned element is loaded through
        /// a separate FileSolutionInfo for the same path. The result may be null, and the
        /// path-based search then opens nothing.
        /// </summary>
        SolutionElement ParseSolution(string solutionPath, ITaskProgress progress)
        {
            _SolutionInfo = new TestSolutionInfo(solutionPath); 
            FileSolutionInfo solutionInfo = new FileSolutionInfo(solutionPath);
            
            SolutionElement solutionElement = solutionInfo.Load(progress);
            return solutionElement;            
        }

        /// <summary>
        /// Only the saved analysis level reaches the engine's settings provider; the display
        /// settings are not used here. Start calls this before it constructs the engine.
        /// </summary>
        protected void SetSettingsProvider()
        {
            StandAloneDuplicateCodeOptions options = StandAloneDuplicateCodeOptions.LoadOptions();

            DuplicateCodeEngine.RegisterSettingsProvider(new DuplicateCodeSettingsProvider()
            {
                Level = options.AnalysisLevel,
            }
                );
        }

        protected virtual void OnStarted()
        {
            OnStarted(this, EventArgs.Empty);
        }

        protected virtual void OnStarted(object sender, EventArgs e)
        {
            if (Started != null)
                Started(sender, e);
        }

        protected virtual void OnStopped()
        {
            OnStopped(this, EventArgs.Empty);
        }

        protected virtual void OnStopped(object sender, EventArgs e)
        {
            if (Stopped != null)
                Stopped(sender, e);
        }
        protected virtual void OnSuspended()
        {
            if (Suspended != null)
                Suspended(this, EventArgs.Empty);
        }

        protected virtual void OnResumed()
        {
            if (Resumed != null)
                Resumed(this, EventArgs.Empty);
        }

        /// <summary>
        /// Returns null when the dialog is cancelled, and ForceAnalysis then returns without
        /// changing anything. On OK, any solution active in the source model service is closed and
        /// pointed at the chosen file before a FileSolutionInfo for that path is returned.
        /// </summary>
        public ISolutionInfo GetSolutionInfo()
        {
            OpenFileDialog openDialog = new OpenFileDialog();
            openDialog.Filter = "Solution file|*.sln";
            DialogResult dialogResult = openDialog.ShowDialog();
            if (dialogResult == DialogResult.OK)
            {
                string solutionPath = openDialog.FileName;

                if (ParserServices.SourceModelService != null)
                {
                    SolutionElement se = ParserServices.SourceModelService.ActiveSolution;
                    if (se != null)
                    {
                        se.CloseSolution();
                        se.SetFilePath(solutionPath);
                    }
                }


                return new FileSolutionInfo(solutionPath);
            }

            return null;
        }

        /// <summary>
        /// Loads at most once. While _CurrentSolution is set, the cached element is returned and
        /// both arguments are ignored, so a fresh load needs EndSolutionAnalysis first, as
        /// ForceAnalysis does.
        /// </summary>
        public SolutionElement BeginSolutionAnalysis(ITaskProgress progress, ISolutionInfo solutionInfo)
        {
            if (_CurrentSolution != null)
                return _CurrentSolution;
            _CurrentSolution = solutionInfo.Load(progress);
            return _CurrentSolution;
        }

        public void EndSolutionAnalysis()
        {
            _CurrentSolution = null;
        }

        // IAnalysisEngine
        public void Start()
        {
            // Parser services are registered before the string service is read from them and
            // before the engine starts.
            ParserServicesManager.Instance.Register(LanguageID.CSharp, VisualStudioVersion.VS2008);
            SetSettingsProvider();
            _StringService = ParserServices.StringService;
            _Engine = new DuplicateCodeEngine();
            _Engine.Start();
            OnStarted();         
        }

        /// <summary>
        /// Each teardown step is guarded, so Stop also works when Start never ran or Stop already
        /// ran. UnRegister and the Stopped event happen in every case.
        /// </summary>
        public void Stop()
        {
            if (_Engine != null)
            { 
                _Engine.Stop();
                _Engine = null;
            }
            if (_SolutionInfo != null)
            {
                _SolutionInfo.CloseSolution();
                _SolutionInfo = null; 
            }

            ParserServicesManager.Instance.UnRegister();
            OnStopped();       
        }

        /// <summary>
        /// Parsing and opening the solution are queued as an engine task ahead of the search
        /// request. If parsing yields null, that task returns without opening anything, and the
        /// search request is still made.
        /// </summary>
        public ITaskSyncObject SearchForDuplicateCodeAsync(string solutionPath, ITaskProgress progress, Action<DuplicateCodeSearchTaskResult> callback)
        {
            Action<int> firstTask = (a) =>
            {
                SolutionElement solutionElement = ParseSolution(solutionPath, progress);
                if (solutionElement == null)
                    return;
                _Engine.OpenSolution(solutionElement, progress);
            };
            _Engine.EnqueueTask(firstTask, 0);
            return _Engine.SearchForDuplicateCodeAsync(progress, callback);
        }

        /// <summary>
        /// Unlike the path overload, this one wraps the caller's callback. When the engine
        /// finishes, unused data is dropped from every project's source model and from the assembly
        /// reference manager, and the result is diffed against the previous one before the caller
        /// sees it.
        /// </summary>
        public ITaskSyncObject SearchForDuplicateCodeAsync(SolutionElement solution, ITaskProgress progress, Action<DuplicateCodeSearchTaskResult> callback)
        {
            Action<int> firstTask = (a) =>
            {
                _Engine.OpenSolution(solution, progress);
            };
            _Engine.EnqueueTask(firstTask, 0);

            Action<DuplicateCodeSearchTaskResult> callback1 = (result) =>
            {
                foreach (ProjectElement p in solution.AllProjects)
                {
                    p.SourceModel.RemoveUnusedData(false);
                }
                AssemblyReferenceManager.Instance.RemoveUnusedData(false);
                // Replaces _CurrentResult and raises DuplicateCodeItemsRemoved for copies that
                // vanished since the previous search.
                DropRemovedDuplicates(result);
                callback(result);
            };
            return _Engine.SearchForDuplicateCodeAsync(progress, callback1);
        }

        /// <summary>
        /// Adapts a parameterless action to the engine's queue; a null action is still queued and
        /// does nothing when it runs.
        /// </summary>
        public void EnqueueTask(SimpleAction taskAction)
        {
            Action<int> action = (a) =>
            {
                if (taskAction != null)
                    taskAction();
            };
            _Engine.EnqueueTask(action, 0);
        }

        /// <summary>
        /// Blocks on the sync object returned by the asynchronous overload, and returns at once if
        /// that object is null.
        /// </summary>
        public void SearchForDuplicateCode(string solutionPath, ITaskProgress progress, Action<DuplicateCodeSearchTaskResult> callback)
        {
            ITaskSyncObject task = SearchForDuplicateCodeAsync(solutionPath, progress, callback);
            if (task != null)
                task.WaitOne();
        }


        public void SearchForDuplicateCode(SolutionElement solutionElement, ITaskProgress progress, Action<DuplicateCodeSearchTaskResult> callback)
        {
            ITaskSyncObject task = SearchForDuplicateCodeAsync(solutionElement, progress, callback);
            if (task != null)
                task.WaitOne();
        }

        /// <summary>
        /// Null node info is ignored; otherwise the call is passed on with the node's file and
        /// range.
        /// </summary>
        public void ShowCode(INodeInfo nodeInfo)
        {
            if (nodeInfo == null)
                return;
            ShowCode(nodeInfo.File, nodeInfo.Range);
        }

        public void ShowCodeAndHint(INodeInfo nodeInfo)
        {
            // Turn this off while howing in external editor
            ShowCode(nodeInfo.File, nodeInfo.Range);
        }

        /// <summary>
        /// Opens the whole file with the shell's default handler for its type; the range is only
        /// checked for emptiness and is not passed on. A missing file returns silently, and a
        /// failed launch shows a message box instead of throwing.
        /// </summary>
        public void ShowCode(SourceFile file, SourceRange range)
        {
            if (file == null || range.IsEmpty)
                return;
            string fileName = file.Name;
            if (!File.Exists(fileName))
                return;
            try
            {
                ProcessStartInfo psi = new ProcessStartInfo(fileName);
                Process.Start(psi);
            }
            catch
            {
                MessageBox.Show(string.Format("File {0} failed to open, please try to open it manually.", fileName));
            }
        }

        public void ShowCodeAndHint(SourceFile file, SourceRange range)
        {
            // Turn this off while howing in external editor

            ShowCode(file, range);
        }

        /// <summary>
        /// Does nothing here; derived classes can override it.
        /// </summary>
        public virtual void ShowOptions(IWin32Window parent)
        {
        }

        /// <summary>
        /// Reads the saved options file on every call and converts it to the shared
        /// DuplicateCodeOptions type.
        /// </summary>
        protected DuplicateCodeOptions GetOptions()
        {
            StandAloneDuplicateCodeOptions options = StandAloneDuplicateCodeOptions.LoadOptions();
          
            return options.ToDuplicateCodeOptions();
        }

        public IStringService StringService { get { return _StringService; } }

        // IDuplicateCodeAnalysisEngine
        #region IDuplicateCodeAnalysisEngine
        public bool IsActive { get { return _Engine != null; } }
        public event EventHandler NewResultsWereFound;
        #region IAnalysisEngine Members
        public event EventHandler Started;
        public event EventHandler Stopped;
        #endregion
        #region IDuplicateCodeAnalysisEngine Members
        /// <summary>
        /// Returns null when no solution has been analyzed or the analysis was ended.
        /// </summary>
        public SourceFile FindSourceFile(string filePath)
        { 
            if (_CurrentSolution == null)
                return null;
            return _CurrentSolution.FindSourceFile(filePath);
        }
        /// <summary>
        /// Always reports that nothing has changed.
        /// </summary>
        public bool CheckChangesWereMadeSinceLastCheck()
        {
            return false;
        }
        /// <summary>
        /// A null argument binds to the single-argument overload, so the user is asked to pick a
        /// solution file.
        /// </summary>
        public void ForceAnalysis()
        {
            ForceAnalysis(null);
        }

        /// <summary>
        /// With a null solution the user picks one, and a cancelled dialog returns before any state
        /// changes. The engine's open solution and the cached one are dropped, AnalysisStarted
        /// fires, and loading plus searching run as one queued task. The callback reads the
        /// captured solution variable, so an assignment made inside the queued task is what ends up
        /// in _CurrentSolution.
        /// </summary>
        public void ForceAnalysis(ITaskProgress progress, SolutionElement solution)
        {
            IDuplicateCodeAnalysisEngine engine = this;
            ISolutionInfo solutionInfo = null;
            
            if(solution == null)
            {
                solutionInfo = engine.GetSolutionInfo();
                if (solutionInfo == null)
                    return;
            }

            if(_Engine != null)
                _Engine.CloseSolution();
            engine.EndSolutionAnalysis();

            OnAnalysisStarted(); 
            Action<DuplicateCodeSearchTaskResult> callback = delegate(DuplicateCodeSearchTaskResult result)
            {
                engine.EndSolutionAnalysis();
                _CurrentSolution = solution;
                _CurrentResult = result;
                NewResultsFound(result);
                OnAnalysisStopped();
            };
            SimpleAction action = new SimpleAction(delegate
            {
                try
                {
                    if (solution == null)
                        solution = engine.BeginSolutionAnalysis(progress, solutionInfo);
                    engine.SearchForDuplicateCodeAsync(solution, progress, callback);
                }
                catch (Exception exception)
                {
                    // If loading or starting the search throws, the message goes to progress and
                    // the callback runs with null. AnalysisStopped therefore still fires, and
                    // _CurrentResult becomes null.
                    if (progress != null)
                        progress.ShowMessage(exception.Message);
                    if (callback != null)
                        callback(null);
                }
            });
            engine.EnqueueTask(action);
        }

        /// <summary>
        /// Same flow as the two-argument overload, except the user always chooses the solution. The
        /// solution starts as null and is filled in inside the queued task, so the callback sees
        /// the loaded element.
        /// </summary>
        public void ForceAnalysis(ITaskProgress progress)
        {
            SolutionElement solution = null;
            IDuplicateCodeAnalysisEngine engine = this;
            ISolutionInfo solutionInfo = engine.GetSolutionInfo();
            if (solutionInfo == null)
                return;

            if(_Engine != null)
                _Engine.CloseSolution();
            engine.EndSolutionAnalysis();

            OnAnalysisStarted(); 
            Action<DuplicateCodeSearchTaskResult> callback = delegate(DuplicateCodeSearchTaskResult result)
            {
                engine.EndSolutionAnalysis();
                _CurrentSolution = solution;
                _CurrentResult = result;
                NewResultsFound(result);
                OnAnalysisStopped();
            };
            SimpleAction action = new SimpleAction(delegate
            {
                try
                {
                    solution = engine.BeginSolutionAnalysis(progress, solutionInfo);
                    engine.SearchForDuplicateCodeAsync(solution, progress, callback);
                }
                catch (Exception exception)
                {
                    if (progress != null)
                        progress.ShowMessage(exception.Message);
                    if (callback != null)
                        callback(null);
                }
            });
            engine.EnqueueTask(action);
        }         

        public DuplicateCodeSearchTaskResult GetCurrentResults()
        {
            return _CurrentResult;
        }

        public SolutionElement GetCurrentResultsSolution()
        {
            return _CurrentSolution;
        }

        /// <summary>
        /// Raises NewResultsWereFound without passing the result; listeners read it through
        /// GetCurrentResults, which the ForceAnalysis callback updates before calling this.
        /// </summary>
        public virtual void NewResultsFound(DuplicateCodeSearchTaskResult result)
        { 
            if (NewResultsWereFound != null)
                NewResultsWereFound(this, EventArgs.Empty);
        }
        #endregion
        #endregion
        #region IDuplicateCodeAnalysisEngineEx Members
        /// <summary>
        /// Restarting recreates the engine and registers the parser services again, so Stopped and
        /// then Started fire. The cached solution and result are cleared after Start.
        /// </summary>
        public void ResetState()
        {
            Stop();
            Start();
            _CurrentSolution = null;
            _CurrentResult = null;
        }

        protected virtual void OnAnalysisStarted()
        {
            if (AnalysisStarted != null)
                AnalysisStarted(this, EventArgs.Empty);
        }

        protected virtual void OnAnalysisStopped()
        {
            if (AnalysisStopped != null)
                AnalysisStopped(this, EventArgs.Empty);
        }

        /// <summary>
        /// The new result takes the place of the last one; the copies of the last one that it no longer
        /// has are dropped, whole clusters or items of a cluster that goes on, and listeners are told.
        /// </summary>
        void DropRemovedDuplicates(DuplicateCodeSearchTaskResult result)
        {
            DuplicateCodeSearchTaskResult last = _CurrentResult;
            _CurrentResult = result;
            if (last == null)
                return;
            // A null result counts as finding nothing, so every cluster of the last result is
            // reported as removed.
            List<DuplicateCodeItem> found = result == null ? new List<DuplicateCodeItem>() : result.Clusters.SelectMany(c => c.Duplicates).ToList();
            DuplicateCodeItemsRemovedEventArgs args = new DuplicateCodeItemsRemovedEventArgs();
            foreach (DuplicateCodeCluster cluster in last.Clusters)
            {
                // Two items match when their file paths are equal ignoring case and both range
                // ends coincide. Cluster membership is not compared, so a copy that moved to
                // another cluster is not reported.
                List<DuplicateCodeItem> removed = cluster.Duplicates.Where(item => !found.Any(f => string.Equals(f.FilePath, item.FilePath, StringComparison.OrdinalIgnoreCase)
                    && f.Range.Start == item.Range.Start && f.Range.End == item.Range.End)).ToList();
                // Example: in a cluster of 3 copies, 1 unmatched copy registers one removed item,
                // while 3 unmatched copies register the whole cluster instead of its items.
                if (removed.Count == cluster.DuplicatesCount)
                    args.RegisterRemovedCluster(cluster);
                else
                    foreach (DuplicateCodeItem item in removed)
                        args.RegisterRemovedItem(new RemovedDuplicateCodeItem { Cluster = cluster, Item = item });
            }
            // The event fires only when at least one cluster or item was removed.
            if (args.RemovedClusters.Any() || args.RemovedItems.Any())
                OnDuplicateCodeItemsRemoved(args);
        }

        protected virtual void OnDuplicateCodeItemsRemoved(DuplicateCodeItemsRemovedEventArgs args)
        {
            if (DuplicateCodeItemsRemoved != null)
                DuplicateCodeItemsRemoved(this, args);
        }

        /// <summary>
        /// This engine offers no consolidation, so both capabilities report false.
        /// </summary>
        public bool CanConsolidateCode { get { return false; } }
        public bool CanSortClustersByConsolidationAvailability { get { return false; } }
        
        public event EventHandler AnalysisStarted;

        public event EventHandler AnalysisStopped;
        public event RemovedDuplicateItemsEventHandler DuplicateCodeItemsRemoved;
        public event EventHandler Suspended;
        public event EventHandler Resumed;
        #endregion
    }

    
}
