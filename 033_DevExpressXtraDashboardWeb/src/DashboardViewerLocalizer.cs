/*
 * Supplies the dashboard viewer's localized strings. The static constructor registers a provider
 * that creates DashboardViewerResLocalizer, which reads strings from the named resource set and
 * assembly. GetString reads through whichever localizer is active, and PopulateStringTable holds
 * the built-in English texts for the three messages.
 */
namespace DevExpress.XtraDashboard.Web {
	using DevExpress.Utils.Localization;
	using DevExpress.Utils.Localization.Internal;
	using DevExpress.Web.ASPxClasses.Localization;

	public class DashboardViewerResLocalizer : ASPxResLocalizerBase<DashboardViewerStringId> {
		protected override string GlobalResourceAssemblyName { get { return "DevExpress.XtraDashboard.v12.2.Web"; } }
		protected override string ResxName { get { return "DevExpress.XtraDashboard.Web.LocalizationRes"; } }

		public DashboardViewerResLocalizer(DashboardViewerLocalizer localizer) : base(localizer) {
		}
		/// <summary>
		/// The parameterless constructor wraps a new default localizer.
		/// </summary>
		public DashboardViewerResLocalizer() : this(new DashboardViewerLocalizer()) {
		}
	}

	public class DashboardViewerLocalizer : XtraLocalizer<DashboardViewerStringId> {
		#region Static members
		/// <summary>
		/// Runs once, before the type is first used, so the provider is in place before the first
		/// GetString call.
		/// </summary>
		static DashboardViewerLocalizer() {
			ASPxActiveLocalizerProvider<DashboardViewerStringId> provider = new ASPxActiveLocalizerProvider<DashboardViewerStringId>(CreateResLocalizerInstance);
			SetActiveLocalizerProvider(provider);
		}
		static XtraLocalizer<DashboardViewerStringId> CreateResLocalizerInstance() {
			return new DashboardViewerResLocalizer();
		}
		#endregion

		public static string GetString(DashboardViewerStringId id) { return Active.GetLocalizedString(id); }

		public override XtraLocalizer<DashboardViewerStringId> CreateResXLocalizer() {
			return CreateResLocalizerInstance();
		}
		protected override void PopulateStringTable() {
			AddString(DashboardViewerStringId.IncompatibleBrowser, "<b>Dashboard Viewer: The current browser version is not supported.<br/>Currently, the following " +
				"browsers are supported: Internet Explorer 9, Chrome, Safari, FireFox, Opera, Android 3+.</b>");
			AddString(DashboardViewerStringId.InvalidXmlFilePath, "No dashboard file is specified or the specified file cannot be found.");
			AddString(DashboardViewerStringId.InvalidXmlFile, "The specified dashboard file is not valid.");
		}
	}
}
