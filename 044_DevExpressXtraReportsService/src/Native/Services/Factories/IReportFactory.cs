/*
 * Declares report creation from either a type-name string or a Type. It also declares reading an
 * existing report's parameters into a ReportParameterContainer.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
	using System;
	using DevExpress.XtraPrinting;
	using DevExpress.XtraReports.UI;

	using DevExpress.XtraReports.Service.Native.Factories;
	using DevExpress.XtraReports.Service.Native.Extensions;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Native;
	using DevExpress.XtraReports.ServiceModel.DataContracts;

	public interface IReportFactory {
		XtraReport Create(string reportTypeName);
		XtraReport Create(Type reportType);
		ReportParameterContainer GetReportParameters(XtraReport report);
	}
}
