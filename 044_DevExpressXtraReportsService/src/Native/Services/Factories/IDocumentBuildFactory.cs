/*
 * Declares how document builders are created. The nested-parameter collector and page-build
 * strategy creators are settable delegates, so callers can replace them.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
	using System;
	
	using DevExpress.XtraPrinting;
	using DevExpress.XtraReports.Native;
	using DevExpress.XtraReports.Service.Common;

	public interface IDocumentBuildFactory {
		IDocumentBuilder CreateDocumentBuilder();
		Func<NestedParameterPathCollector> CreateNestedParameterCollector { get; set; }
		Func<WebBackgroundPageBuildEngineStrategy> CreatePageBuildStrategy { get; set; }
	}
}
