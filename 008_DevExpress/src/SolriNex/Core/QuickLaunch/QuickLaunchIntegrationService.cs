/*
 * Registers the menu searcher with the quick launch manager only after ZenmeRixLoaded fires. On
 * shutdown the service unregisters the searcher and detaches the handler. Each manager call is
 * skipped when Manager.QuickLaunchManager is null.
 */
using DevExpress.SolriNex.VSCore;

namespace DevExpress.SolriNex.Core.QuickLaunch
{
    internal class QuickLaunchIntegrationService : Service
    {
        protected
        internal override string Name { get { return "QuickLaunchIntegration"; } }

        protected
        internal override void InitializeService(InitializeCause cause)
        {
            // Only subscribes here; registration waits for the load event.
            EventNexus.ZenmeRixLoaded += ehZenmeRixLoaded;
        }
        protected
        internal override void FinalizeService(FinalizeCause cause)
        {
            if (Manager.QuickLaunchManager != null)
                Manager.QuickLaunchManager.UnregisterSolriNexMenuSearcher();

            EventNexus.ZenmeRixLoaded -= ehZenmeRixLoaded;
        }
        void ehZenmeRixLoaded(ZenmeRixLoadedEventArgs ea)
        {
            if (Manager.QuickLaunchManager != null)
                Manager.QuickLaunchManager.RegisterSolriNexMenuSearcher();
        }
    }
}
