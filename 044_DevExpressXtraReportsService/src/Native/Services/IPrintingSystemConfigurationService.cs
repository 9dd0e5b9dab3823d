/*
 * Declares two configuration steps on a PrintingSystemBase. One enables image URL resolving during
 * document builds, and the other assigns remote designer services.
 */
namespace DevExpress.XtraReports.Service.Native.Services {
	using DevExpress.XtraPrinting;
	using DevExpress.Xpf.Printing;
	using DevExpress.XtraReports.Native;
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Services.Implementation;

	public interface IPrintingSystemConfigurationService {
		void EnableDocumentBuildImageUrlResolving(PrintingSystemBase printingSystem);
		void AssignRemoteDesignerServices(PrintingSystemBase printingSystem);
	}
}
