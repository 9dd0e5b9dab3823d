/*
 * Presents one DataSourceWrapper as a search result. Display text, description and icon come from
 * the wrapper, so they reflect its cached values, and invoking the result runs the wrapped
 * command.
 */
namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    using Microsoft.VisualStudio.PlatformUI;
    using Microsoft.VisualStudio.Shell.Interop;
    public partial class SearchResult : IVsSearchItemDynamicResult, IVsSearchItemResult
    {
        private DataSourceWrapper wrapper;

        public SearchResult(SolriNexMenuSearchProvider provider, DataSourceWrapper result)
        {
            wrapper = result;
            this.provider = provider;
        }
        public void InvokeAction()
        {
            wrapper.ExecuteCommand();
        }
        public bool Update()
        {
            // Clearing the caches makes the next reads of text, shortcut and image recompute;
            // returning true reports the item as updated.
            wrapper.InvalidateCachedProperties();
            return true;
        }
#region Properties
        public string Description { get { return wrapper.ShortcutText; } }
        public string DisplayText { get { return wrapper.Text; } }
        public IVsUIObject Icon { get { return wrapper.Image; } }
        public string PersistenceData { get { return null; } }
        public IVsSearchProvider SearchProvider { get { return provider; } }
        public string Tooltip { get { return null; } }
#endregion
    }
}
