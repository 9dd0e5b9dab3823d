/*
 * Runs stand-alone code-issue analysis with one worker at a time. SetupEnvironment must be called
 * before AnaliseSolutionAsync, because the worker is built with the stored environment. Results
 * from each checked file reach IssuesCache through the worker callback. The environment also reads
 * from that same cache. Stop discards the worker so that a new run can start, while the cache and
 * options are kept.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    public class StandAloneCodeIssuesProcessEngine {
        StandAloneCodeIssueWorker _Worker;
        StandAloneUIOptionsImpl _Options;
        CodeIssuesCache _CodeIssuesCache;
        StandAloneCodeIssueWorkerEnvironment _Environment;

        public StandAloneCodeIssueWorkerEnvironment SetupEnvironment(SolutionElement solution, string issuesList, ICodeIssueProvidersLoader loader) {
            // The same lazily created cache is passed here and filled by ehIssuesInvalidated, so
            // the environment sees this engine's results.
            _Environment = new StandAloneCodeIssueWorkerEnvironment(Options, solution, IssuesCache, issuesList, loader);
            return _Environment;
        }
        public ITaskSyncObject AnaliseSolutionAsync(ITaskProgress progress) {
            // Returns null while a worker exists, so a second run needs Stop first.
            if(_Worker != null)
                return null;
            _Worker = new StandAloneCodeIssueWorker(ehIssuesInvalidated, _Environment, progress);
            _Worker.Start();
            CodeIssuesDiskLog.SendLine("Started code issues worker");
            // The worker is started first and only then enabled and marked available for a
            // solution check.
            ForceCheckSolution();
            return _Worker.EnqueueTaskSyncObject();
        }
        private void ForceCheckSolution() {
            if(_Worker == null)
                return;
            _Worker.Enable();
            _Worker.SolutionCheckIsAvailable = true;
        }
        public void Stop() {
            if(_Worker == null)
                return;
            _Worker.Stop();
            _Worker = null;
            CodeIssuesDiskLog.SendLine("Stopped code issues worker");
        }
        #region Public methods
        public CodeIssuesCache IssuesCache {
            get {
                if(_CodeIssuesCache == null)
                    _CodeIssuesCache = new CodeIssuesCache();
                return _CodeIssuesCache;
            }
        }
        public bool IsActive {
            get { return (_Worker != null) && _Worker.CalculationIsActive; }
        }
        public StandAloneUIOptionsImpl Options {
            get {
                if(_Options == null)
                    _Options = new StandAloneUIOptionsImpl();
                return _Options;
            }
        }
        #endregion
        #region TaskWorker
        /// <summary>
        /// Without a worker or update info, reports an empty file name and 0 percent.
        /// </summary>
        public WideAnalysisProgressInfo GetWideAnalysisProgressInfo() {
            if(_Worker == null)
                return new WideAnalysisProgressInfo(string.Empty, 0);
            UpdateProgressInfo info = _Worker.GetUpdateProgressInfo();
            if(info == null)
                return new WideAnalysisProgressInfo(string.Empty, 0);
            return new WideAnalysisProgressInfo(info.File, info.Percent);
        }
        #endregion
        /// <summary>
        /// Worker callback: results from aborted checks are dropped, and other results are added to
        /// the cache under their file.
        /// </summary>
        private void ehIssuesInvalidated(SourceFile fileNode, IEnumerable<CodeIssue> oldCodeIssues, IEnumerable<CodeIssue> codeIssues, 
            bool wasAborted) {
            if(wasAborted)
                return;
            IssuesCache.AddCodeIssues(fileNode, codeIssues);
        }

        public StandAloneCodeIssueWorkerEnvironment GetEnvironment() {
            return _Environment;
        }
    }
}
