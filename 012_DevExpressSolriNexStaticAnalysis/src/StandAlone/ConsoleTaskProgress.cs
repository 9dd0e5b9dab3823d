/*
 * Implements ITaskProgress for console runs: only ShowMessage prints, and Start, Stop,
 * UpdateProgress and ProgressMessage do nothing. Cancel sets a flag that is reported through
 * IsCancelled.
 */
using System;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    public class ConsoleTaskProgress : ITaskProgress {
        private bool _IsCancelled = false;
        #region ITaskProgress Members
        public void Start(int count)
        {
        }
        public void Stop()
        {
        }
        public void UpdateProgress()
        {
        }
        public void ShowMessage(string msg)
        {
            Console.WriteLine(msg);
        }
        public void Cancel()
        {
            _IsCancelled = true;
        }
        public void ProgressMessage(string msg)
        {
        }
        public bool IsCancelled
        {
            get { return _IsCancelled; }
        }
        #endregion
    }
}
