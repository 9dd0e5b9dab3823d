namespace DevExpress.SolriNex.QuickLaunch {
	/// <summary>
	/// The host's Quick Launch search, as the VS 11 assembly wraps it.
	/// </summary>
	public interface IVsQuickLaunchManager {
		void Initialize(EnvDTE.DTE applicationObject);
		void RegisterSolriNexMenuSearcher();
		void UnregisterSolriNexMenuSearcher();
	}
}
