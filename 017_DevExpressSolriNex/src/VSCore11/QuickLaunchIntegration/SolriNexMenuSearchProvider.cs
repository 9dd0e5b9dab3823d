/*
 * A search provider with fixed display text, description and shortcut. Its Category GUID is parsed
 * from STR_GUID and also serves as the key for unregistering it. Each valid query gets its own
 * SearchTask.
 */
using Microsoft.VisualStudio.PlatformUI;
using Microsoft.VisualStudio.Shell.Interop;
using System;
namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    public partial class SolriNexMenuSearchProvider : IVsSearchProvider
    {
        public SolriNexMenuSearchProvider() {
            DisplayText = "SolriNex Menus";
            Description = "searches available menu items in Microsoft Visual Studio";
            Category = new Guid(STR_GUID);
        }
        public IVsSearchItemResult CreateItemResult(string inputText)
        {
            // No direct result is built from raw input text.
            return null;
        }

        public IVsSearchTask CreateSearch(uint dwCookie, IVsSearchQuery pSearchQuery, IVsSearchProviderCallback pSearchCallback)
        {
            // A zero cookie or a missing query or callback yields no task.
            if (dwCookie == 0 || pSearchCallback == null || pSearchQuery == null)
                return null;
            return new SearchTask(this, dwCookie, pSearchQuery, pSearchCallback);
        }

    #region Properties

        public string Shortcut { get { return "crmenu"; } }
        public string Tooltip { get { return null; } }
#endregion
    }
}
