/*
 * Runs an external updater executable, whose path comes from a registry value, on a thread-pool
 * thread and reports completion through a callback. The constructor reads the path once. Each
 * public action wraps the callback in a work-item state that captures the caller's synchronization
 * context. It then either completes at once when no updater file exists, or queues a work item
 * that runs a temporary copy of the executable with a switch and waits for it to exit. Completion
 * is posted back to the captured context, or invoked directly when there is none.
 */
using Microsoft.Win32;
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;

namespace DevExpress.ZenmeRix.Shell.Updater {
    public delegate void UpdaterActionComplete();

    public class ExternalUpdater {
        const string StrUpdaterPath = "UpdaterPath";
        const string StrRegKey = @"HKEY_LOCAL_MACHINE\SOFTWARE\Developer Express\SolriNex for VS\";

        string _UpdaterPath;
        bool _IsInstalled;
        bool _IsInProgress;

        public ExternalUpdater() {
            LoadExternalUpdaterPath();
        }

        void DebugWriteException(Exception ex) {
        }

        void LoadExternalUpdaterPath() {
            _UpdaterPath = string.Empty;
            try {
                // GetValue returns null when the key is missing, and a non-string value also
                // becomes null through the cast; both leave the updater marked as not installed.
                _UpdaterPath = Registry.GetValue(StrRegKey, StrUpdaterPath, string.Empty) as string;
                _IsInstalled = !string.IsNullOrEmpty(_UpdaterPath) && File.Exists(_UpdaterPath);
            } catch (Exception ex) {
                DebugWriteException(ex);
            }
        }

        void CompleteWorkItem(UpdaterWorkItemState workItemState) {
            if (workItemState != null) {
                workItemState.Completed();
            }
        }

        string CreateUpdaterCopy() {
            // The "B" format gives a braces-wrapped GUID, so each run gets its own file name next
            // to the registered executable; File.Copy throws if that name already exists.
            string updaterFileName = Guid.NewGuid().ToString("B");
            string updaterPath = Path.GetDirectoryName(_UpdaterPath);
            string updaterCopyFileName = Path.Combine(updaterPath, updaterFileName + ".exe");

            File.Copy(_UpdaterPath, updaterCopyFileName);
            return updaterCopyFileName;
        }
        void RunUpdaterProcessAndWait(string arguments) {
            string updaterCopy = null;
            try {
                updaterCopy = CreateUpdaterCopy();

                ProcessStartInfo startInfo = new ProcessStartInfo(updaterCopy, arguments);
                startInfo.CreateNoWindow = true;
                startInfo.UseShellExecute = false;
                Process process = Process.Start(startInfo);
                process.WaitForExit();
            } finally {
                if (updaterCopy != null) {
                    File.Delete(updaterCopy);
                }
            }
        }

        void RunUpdaterProcessWorkItem(object state, string arguments) {
            var workItemState = state as UpdaterWorkItemState;
            // The flag is set on the pool thread, so IsInProgress reads false between the queueing
            // call and the start of this item.
            _IsInProgress = true;
            try {
                try {
                    RunUpdaterProcessAndWait(arguments);
                } catch (Exception ex) {
                    DebugWriteException(ex);
                }
            } finally {
                // Errors are swallowed by the inner catch, and this finally still signals
                // completion, so the caller's callback fires whether or not the updater succeeded.
                _IsInProgress = false;
                CompleteWorkItem(workItemState);
            }
        }
        void CheckAndPrepareUpdatesWorkItem(object state) {
            RunUpdaterProcessWorkItem(state, "/p");
        }
        void InstallUpdatesWorkItem(object state) {
            RunUpdaterProcessWorkItem(state, "/i");
        }
        void CheckPrepareAndInstallUpdatesWorkItem(object state) {
            RunUpdaterProcessWorkItem(state, "/pi");
        }

        public void CheckAndPrepareUpdates(UpdaterActionComplete action) {
            var workItemState = new UpdaterWorkItemState(action);
            // With no updater, completion is signalled without queuing anything. If the calling
            // thread has no synchronization context, the callback runs before this method returns.
            if (!IsInstalled) {
                workItemState.Completed();
            } else {
                ThreadPool.QueueUserWorkItem(CheckAndPrepareUpdatesWorkItem, workItemState);
            }
        } 
        public void InstallUpdates(UpdaterActionComplete action) {
            var workItemState = new UpdaterWorkItemState(action);
            if (!IsInstalled) {
                workItemState.Completed();
            } else {
                ThreadPool.QueueUserWorkItem(InstallUpdatesWorkItem, workItemState);
            }
        }
        public void CheckPrepareAndInstallUpdates(UpdaterActionComplete action) {
            var workItemState = new UpdaterWorkItemState(action);
            if (!IsInstalled) {
                workItemState.Completed();
            } else {
                ThreadPool.QueueUserWorkItem(CheckPrepareAndInstallUpdatesWorkItem, workItemState);
            }
        }

        public bool IsInstalled {
            get { return _IsInstalled; }
        }
        public bool IsInProgress {
            get { return _IsInProgress; }
        }
    }
    public class UpdaterWorkItemState {
        SynchronizationContext _SyncContext;
        UpdaterActionComplete _Action;
        public UpdaterWorkItemState() : this(null) { 
        }
        public UpdaterWorkItemState(UpdaterActionComplete action) {
            _Action = action;
            // The context is captured on the thread that constructs the state, which is the caller
            // of the public method, so the callback later returns to that thread's context.
            _SyncContext = SynchronizationContext.Current;
        }
        void CallAction(object state) {
            var action = state as UpdaterActionComplete;
            if (action != null) {
                action();
            }
        }
        void PostAction() {
            if (Action == null)
                return;
            if (_SyncContext == null) {
                Action();
            } else {
                // Post is asynchronous. The delegate travels as the state object and CallAction
                // casts it back before invoking it.
                _SyncContext.Post(CallAction, Action);
            }
        }
        public void Completed() {
            PostAction();
        }

        public UpdaterActionComplete Action {
            get { return _Action; }
            set { _Action = value; }
        }
    }
}
