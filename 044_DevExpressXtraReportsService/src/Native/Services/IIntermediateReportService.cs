/*
 * Declares one entry point that groups four workflows: document build and page retrieval,
 * printing, data-source browsing for the report wizard, and the designer with its field list.
 * Calls that start from an InstanceIdentity or a ReportModel, and calls that change a design
 * session, also take an IDelegateOverridenFunctionalityReportService. Follow-up build and print
 * calls are keyed only by the DocumentId or PrintId returned earlier.
 */
namespace DevExpress.XtraReports.Service.Native.Services {
	using DevExpress.Data.XtraReports.DataProviders;
	using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
	using DevExpress.Data.XtraReports.Wizard;
	using DevExpress.XtraPrinting;
	using DevExpress.XtraPrinting.Drawing;
	using DevExpress.XtraReports.Serialization;
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Services.Domain;
	using DevExpress.XtraReports.Service.Native.Services.Factories;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.XtraReports.UI;
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	using System.Collections.Generic;
	using System.IO;
	using DevExpress.XtraReports.Native;
	using DevExpress.Xpf.Printing.XamlExport;
	using DevExpress.XtraReports.Service.Native.Services.Transient;
	using DevExpress.XtraReports.Service.Native.Services.Native;

	public interface IIntermediateReportService {
		ReportParameterContainer GetReportParameters(InstanceIdentity instanceIdentity, IDelegateOverridenFunctionalityReportService functionality);
		/// <summary>
		/// The returned DocumentId is the key for every later build, page and print call on this
		/// interface.
		/// </summary>
		DocumentId StartBuild(InstanceIdentity instanceIdentity, ReportBuildArgs buildArgs, IDelegateOverridenFunctionalityReportService functionality);
		/// <summary>
		/// This member and the four after it have the same signatures as IDocumentBuildService.
		/// </summary>
		void StopBuild(DocumentId documentId);
		BuildStatus GetBuildStatus(DocumentId documentId);
		string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility);
		byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility);
		DocumentData GetDocumentData(DocumentId documentId);
		/// <summary>
		/// The print members have the same signatures as IDocumentPrintService. A print starts from
		/// a DocumentId that StartBuild returned.
		/// </summary>
		PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility);
		void StopPrint(PrintId printId);
		PrintStatus GetPrintStatus(PrintId printId);
		Stream GetPrintDocument(PrintId printId);
		/// <summary>
		/// Wizard browsing takes data-source names, not a session id. Each later call takes a name
		/// or a TableInfo from an earlier result.
		/// </summary>
		IEnumerable<DataSourceInfo> GetDataSources();
		IEnumerable<TableInfo> GetTables(string dataSourceName);
		IEnumerable<TableInfo> GetViews(string dataSourceName);
		IEnumerable<ColumnInfo> GetColumns(string dataSourceName, TableInfo dataMemberName);
		/// <summary>
		/// Turns a wizard ReportModel into a new report and returns a string, not a
		/// ReportSessionId.
		/// </summary>
		string AddNewReport(ReportModel model, IDelegateOverridenFunctionalityReportService functionality);
		string GetDataSourceDisplayName(string dataSourceName, string dataMember);
		PropertyDescriptorProxy[] GetItemProperties(string dataSourceName, string dataMember);
		PropertyDescriptorProxy[] GetListItemProperties(string dataSourceName, string dataMember);
		/// <summary>
		/// Opens a design session for the requested XAML compatibility. SaveReport,
		/// InvokeReportEditing and ClearReport are then keyed by a ReportSessionId.
		/// </summary>
		ReportDesignerPage StartDesign(InstanceIdentity identity, XamlCompatibility compatibility, IDelegateOverridenFunctionalityReportService functionality);
		void SaveReport(ReportSessionId reportId, IDelegateOverridenFunctionalityReportService functionality);
		/// <summary>
		/// Takes a whole array of edit actions in one call and returns a string.
		/// </summary>
		string InvokeReportEditing(ReportSessionId reportId, EditActionBase[] editActions, IDelegateOverridenFunctionalityReportService functionality);
		void ClearReport(ReportSessionId reportId, IDelegateOverridenFunctionalityReportService functionality);
		/// <summary>
		/// The field-list members differ from the wizard browsing members by taking a
		/// ReportSessionId or DataSourceId instead of a data-source name.
		/// </summary>
		DataSourceInformation[] GetDataSourcesForFieldList(ReportSessionId reportId);
		PropertyDescriptorProxy[] GetItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember);
		PropertyDescriptorProxy[] GetListItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember);
		string GetDataSourceDisplayNameForFieldList(DataSourceId dataSourceId, string dataMember);
	}
}
