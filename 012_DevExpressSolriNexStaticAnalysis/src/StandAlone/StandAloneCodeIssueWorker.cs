/*
 * Connects the base code-issue worker's analysis events to an ITaskProgress. The progress is
 * started with the file count when solution-wide analysis begins. It is advanced for each
 * cancelled file check and each progress update, and the current file name is shown on each
 * update. Every handler does nothing when no progress object was supplied.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    public class StandAloneCodeIssueWorker : CodeIssueWorkerBase {
        #region Constructor
        public StandAloneCodeIssueWorker(CodeIssueWorkerCallback callback, CodeIssueWorkerEnvironment environment, ITaskProgress progress)
            : base(callback, environment) {
            _Progress = progress;
        }
        #endregion
        #region Fields & properties
        private ITaskProgress _Progress;
        #endregion
        #region ICodeIssueWorker overrides
        protected override void OnSolutionWideAnalysisStarted(IEnumerable<SourceFile> files)
        {
            if (files == null)
                return;
            // The files are copied into a list to count them; a null or empty sequence never calls
            // Start.
            List<SourceFile> fileNodes = new List<SourceFile>(files);
            if (fileNodes.Count == 0)
                return;
            if (_Progress != null)
                _Progress.Start(fileNodes.Count);
        }
        protected override void OnFileCheckCanceled(SourceFile fileNode) {
            base.OnFileCheckCanceled(fileNode);
            if (_Progress == null)
                return;
            _Progress.UpdateProgress();
        }
        protected override void OnProgressUpdated(UpdateProgressInfo info) {
            if (_Progress == null)
                return;
            _Progress.ProgressMessage(string.Format("Processing solution items:"));
            // With ConsoleTaskProgress only these ShowMessage lines print, because its
            // ProgressMessage is empty.
            _Progress.ShowMessage(string.Format("Checking file:"));
            _Progress.ShowMessage(info.File);
            _Progress.UpdateProgress();
        }
        #endregion
    }
}
