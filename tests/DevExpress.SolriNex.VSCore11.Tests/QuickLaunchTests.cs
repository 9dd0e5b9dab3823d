/*
 * Checks that while the add-in is loaded the host's global search holds one provider, a
 * SolriNexMenuSearchProvider with shortcut "crmenu". The provider leaves the list when the loader
 * unloads. Callback does nothing because only the returned task is checked.
 */
using DevExpress.SolriNex.VSCore11.QuickLaunchIntegration;
using Microsoft.VisualStudio.Shell.Interop;
using Xunit;

namespace DevExpress.SolriNex.VSCore11.Tests {
	public class QuickLaunchTests {
		class Callback : IVsSearchProviderCallback {
			public void ReportProgress(IVsSearchTask pTask, uint dwProgress, uint dwMaxProgress) { }
			public void ReportComplete(IVsSearchTask pTask, uint dwResultsFound) { }
			public void ReportResult(IVsSearchTask pTask, IVsSearchItemResult pSearchItemResult) { }
			public void ReportResults(IVsSearchTask pTask, uint dwResults, IVsSearchItemResult[] pSearchItemResults) { }
		}

		[Fact]
		public void TheAddInsMenuSearchJoinsQuickLaunchWhileItIsLoaded() {
			using (AddIn addIn = new AddIn()) {
				SolriNexMenuSearchProvider provider = Assert.IsType<SolriNexMenuSearchProvider>(Assert.Single(addIn.Host.GlobalSearch.Providers));
				Assert.Equal("crmenu", provider.Shortcut);
				IVsSearchQuery query = (IVsSearchQuery)new VisualStudio.GlobalSearch.Query("new plug").Proxy;
				// A search with cookie 1 yields a SearchTask, while cookie 0 yields null.
				Assert.IsType<SearchTask>(provider.CreateSearch(1, query, new Callback()));
				Assert.Null(provider.CreateSearch(0, query, new Callback()));

				// Unload runs inside the using block so the provider list is read before Dispose
				// closes the host.
				DevExpress.ZenmeRix.Loader.ZenmeRixLoader.Unload();

				Assert.Empty(addIn.Host.GlobalSearch.Providers);
			}
		}
	}
}
