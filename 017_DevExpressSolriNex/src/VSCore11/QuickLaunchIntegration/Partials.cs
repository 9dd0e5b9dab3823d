// The halves of the Quick Launch classes that hold their state: the provider's identity and texts, the task's
// provider and callback, the result's provider and the wrapper's image.
using System;
using Microsoft.Internal.VisualStudio.PlatformUI;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    public partial class SolriNexMenuSearchProvider
    {
        /// <summary>The provider's category: Quick Launch knows the provider by it.</summary>
        internal const string STR_GUID = "7E6F3A1C-5B2D-4C8E-9F10-2A3B4C5D6E7F";
        public Guid Category { get; private set; }
        public string DisplayText { get; private set; }
        public string Description { get; private set; }
        public void ProvideSearchSettings(IVsUIDataSource pSearchOptions)
        {
        }
    }

    public partial class SearchTask
    {
        readonly SolriNexMenuSearchProvider provider;
        readonly IVsSearchProviderCallback callback;

        public SearchTask(SolriNexMenuSearchProvider provider, uint dwCookie, IVsSearchQuery pSearchQuery, IVsSearchProviderCallback pSearchCallback)
            : base(dwCookie, pSearchQuery, pSearchCallback)
        {
            this.provider = provider;
            this.callback = pSearchCallback;
        }
    }

    public partial class SearchResult
    {
        private SolriNexMenuSearchProvider provider;
    }

    public partial class DataSourceWrapper
    {
        IVsUIObject image;
        /// <summary>The menu item's image, read once until the cached properties are invalidated.</summary>
        public IVsUIObject Image
        {
            get
            {
                if (image == null && !hasImage.HasValue)
                {
                    if (HasProperty(DataSource, PropertyNames.Image))
                        image = DataSource.GetValue(PropertyNames.Image) as IVsUIObject;
                    hasImage = image != null;
                }
                return image;
            }
        }
    }

    static class DataSourceExtensions
    {
        /// <summary>The property's value as the type, or the type's default when it is another.</summary>
        public static T GetTypedValue<T>(this DataSource dataSource, string name)
        {
            object value = dataSource.GetValue(name);
            return value is T ? (T)value : default(T);
        }
    }
}

namespace DevExpress.SolriNex.QuickLaunch
{
    public partial class QuickLaunchManager
    {
        private VSCore11.QuickLaunchIntegration.SolriNexMenuSearchProvider _SearchProvider;
    }
}
