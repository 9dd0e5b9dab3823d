/*
 * Exposes the static SynchronizationManager as a named service and as ISynchronizeInvoke, so
 * parser code can marshal delegate calls through it. InitializeService registers this instance
 * with ParserServices and FinalizeService unregisters it, so ParserServices can only reach it
 * between those two calls. Every ISynchronizeInvoke member forwards straight to
 * SynchronizationManager, and the overloads without arguments pass null as the argument array.
 */
using System;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;
using Microsoft.VisualStudio.OLE.Interop;

using Microsoft.VisualStudio.Shell;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.Core
{
    public sealed class SynchronizationService : Service, ISynchronizationService, System.ComponentModel.ISynchronizeInvoke
    {
        internal SynchronizationService()
            : base()
        {
        }

        protected internal override void InitializeService(InitializeCause cause) {
            ParserServices.RegisterSynchronizationService(this);
        }

        protected internal override void FinalizeService(FinalizeCause cause) {
            ParserServices.UnregisterSynchronizationService();
        }

        protected internal override string Name {
            get { return "Synchronization"; }
        }

        #region ISynchronizeInvoke
        public IAsyncResult BeginInvoke(Delegate method, params object[] args) {
            return SynchronizationManager.BeginInvoke(method, args);
        }

        public IAsyncResult BeginInvoke(Delegate method) {
            return SynchronizationManager.BeginInvoke(method, null);
        }

        public object EndInvoke(IAsyncResult result) {
            return SynchronizationManager.EndInvoke(result);
        }

        public object Invoke(Delegate method, params object[] args) {
            return SynchronizationManager.Invoke(method, args);
        }

        public object Invoke(Delegate method) {
            return SynchronizationManager.Invoke(method, null);
        }

        public bool InvokeRequired {
            get {
                return SynchronizationManager.InvokeRequired;
            }
        }
        #endregion
    }
}
