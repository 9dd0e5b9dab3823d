/*
 * Declares the design lifecycle of an XtraReport. StartDesign produces a designer page bound to a
 * ReportSessionId, Edit applies edit actions and returns a string, and EndDesign finishes design
 * of that report. StartDesign and Edit both accept a XAML element customization callback.
 */
namespace DevExpress.XtraReports.Service.Native.Services {
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.XtraReports.UI;
	using DevExpress.Xpf.Printing.XamlExport;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Services.Factories;

	public interface IReportEditService {
		ReportDesignerPage StartDesign(XtraReport report, string reportName, XamlCompatibility compatibility, ReportSessionId reportSessionId, CustomizeXamlElementsProperties customizeXamlElementsProperties);
		string Edit(XtraReport report, string reportName, EditActionBase[] editActions, CustomizeXamlElementsProperties customizeXamlElementsProperties);
		void EndDesign(XtraReport report);
	}
}
