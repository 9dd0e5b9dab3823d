/*
 * Base for one search step. Run stores the context, calls Start, PerformStep and Stop, and clears
 * the context in a finally block, so Stop and the reset still happen when the step throws. With a
 * progress object, Start logs the step's name and starts a timer that Stop reads to log the
 * elapsed seconds. Subclasses override PerformStep and, optionally, the log messages.
 */
using System;
using DevExpress.ZenmeRix.Win32;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions {
    class DuplicateCodeSearcherAction {
        HighResolutionTimer _ActionTimer;
        DuplicateCodeSearcherActionContext _Context;

        /// <summary>
        /// Name defaults to the runtime type name, so each subclass reports its own class name
        /// unless it overrides this.
        /// </summary>
        protected virtual string GetStartLogMessage() {
            return string.Format("{0}", Name);
        }
        protected virtual string GetStopLogMessage(double actionTime) {
            return string.Format("Done in {0} sec", actionTime);
        }
        protected virtual void Start() {
            ITaskProgress progress = Context.Progress;
            if(progress == null) return;
            progress.ShowMessage(GetStartLogMessage());
            _ActionTimer = HighResolutionTimer.StartNew();
        }
        protected virtual void PerformStep() {
        }
        /// <summary>
        /// Relies on Start having run with the same progress object, since that is what set
        /// _ActionTimer.
        /// </summary>
        protected virtual void Stop() {
            ITaskProgress progress = Context.Progress;
            if(progress == null) return;
            double time = _ActionTimer.Stop();
            progress.ShowMessage(GetStopLogMessage(time));
            progress.ShowMessage(string.Empty);
        }
        /// <summary>
        /// Formats with string.Format; each message is followed by an empty line.
        /// </summary>
        protected void LogMessage(string msg, params object[] args) {
            LogMessage(string.Format(msg, args));
        }
        protected void LogMessage(string msg) {
            ITaskProgress progress = Context.Progress;
            if(progress == null) return;
            progress.ShowMessage(msg);
            progress.ShowMessage(string.Empty);
        }

        /// <summary>
        /// A null context makes the call a no-op; Context is only set during Start, PerformStep and
        /// Stop.
        /// </summary>
        public virtual void Run(DuplicateCodeSearcherActionContext context) {
            if(context == null) return;
            _Context = context;
            Start();
            try {
                PerformStep();
            }
            finally {
                Stop();
                _Context = null;
            }
        }

        protected DuplicateCodeSearcherActionContext Context {
            get { return _Context; }
        }

        public virtual string Name {
            get { return this.GetType().Name; }
        }
    }
}
