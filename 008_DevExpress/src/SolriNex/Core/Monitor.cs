/*
 * Abstract base whose subclasses must supply a name and may override two empty hooks, each given a
 * cause.
 */
using DevExpress.SolriNex.Common;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
    /// <summary>
    /// Hidden from editor completion lists, though still public.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    public abstract class Monitor {
        protected internal virtual void InitializeMonitor(InitializeCause cause) {
        }
        protected internal virtual void FinalizeMonitor(FinalizeCause cause) {
        }
        protected internal abstract string Name { get; }
    }
}
