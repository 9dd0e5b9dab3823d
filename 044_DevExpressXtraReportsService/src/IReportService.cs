/*
 * Defines the WCF service contract for remote report work, on top of IExportService. It covers
 * three areas: a designer session keyed by ReportSessionId with field-list lookups, wizard-style
 * browsing of named data sources that ends in AddNewReport, and a document pipeline. In the
 * pipeline, StartBuild hands out a DocumentId that the build status, page and document-data calls
 * take. StartPrint then turns that DocumentId into a PrintId, which the print status and
 * print-document calls take. StopBuild and StopPrint take the same ids to request a stop.
 */
using System.Collections.Generic;
using System.IO;
using System.ServiceModel;
using System.ServiceModel.Web;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.ServiceKnownTypeProviders;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.Xpf.Printing.Service;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.Parameters;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.Data.XtraReports.DataProviders;

namespace DevExpress.XtraReports.Service {
	/// <summary>
	/// WCF gets the extra known data contract types at run time from the static GetKnownTypes
	/// method of ServiceKnownTypeProvider. Because of this, derived types can cross the wire where
	/// the signatures name only a base type.
	/// </summary>
	[ServiceKnownType("GetKnownTypes", typeof(DevExpress.Xpf.Printing.ServiceKnownTypeProvider))]
	[ServiceContract]
	public interface IReportService : IExportService {
		/// <summary>
		/// Opens a designer session from an InstanceIdentity; the ReportDesignerPage it returns is
		/// rendered for the given XAML compatibility.
		/// </summary>
		[OperationContract,
		FaultContract(typeof(FaultException))]
		ReportDesignerPage StartDesign(InstanceIdentity identity, XamlCompatibility compatibility);

		[OperationContract,
		FaultContract(typeof(FaultException))]
		void SaveReport(ReportSessionId reportId);

		/// <summary>
		/// Sends a whole array of edit actions in one call for the session; the reply is a plain
		/// string.
		/// </summary>
		[OperationContract,
		FaultContract(typeof(FaultException))]
		string InvokeReportEditing(ReportSessionId reportId, EditActionBase[] editActions);

		/// <summary>
		/// Of the operations keyed by ReportSessionId, this is the only one that declares no
		/// FaultContract.
		/// </summary>
		[OperationContract]
		void ClearReport(ReportSessionId reportId);

		/// <summary>
		/// Lists the data sources of the session's report for the field list; the three field-list
		/// calls that follow are keyed by DataSourceId and a data member instead of the session.
		/// </summary>
		[OperationContract,
		FaultContract(typeof(FaultException))]
		DataSourceInformation[] GetDataSourcesForFieldList(ReportSessionId reportId);

		[OperationContract,
		FaultContract(typeof(FaultException))]
		PropertyDescriptorProxy[] GetItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember);

		[OperationContract,
		FaultContract(typeof(FaultException))]
		PropertyDescriptorProxy[] GetListItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember);

		[OperationContract,
		FaultContract(typeof(FaultException))]
		string GetDataSourceDisplayNameForFieldList(DataSourceId dataSourceId, string dataMember);

		/// <summary>
		/// This operation and the name-based calls after it address data sources by string name and
		/// carry neither FaultContract nor WebInvoke.
		/// </summary>
		[OperationContract]
		IEnumerable<DataSourceInfo> GetDataSources();
		[OperationContract]
		IEnumerable<TableInfo> GetTables(string dataSourceName);
		[OperationContract]
		IEnumerable<TableInfo> GetViews(string dataSourceName);
		/// <summary>
		/// Columns are requested with a TableInfo, as returned by GetTables or GetViews, not with a
		/// plain table name.
		/// </summary>
		[OperationContract]
		IEnumerable<ColumnInfo> GetColumns(string dataSourceName, TableInfo dataMemberName);

		/// <summary>
		/// Takes the ReportModel built by the wizard and returns a string.
		/// </summary>
		[OperationContract]
		string AddNewReport(ReportModel model);

		/// <summary>
		/// The name-based counterparts of the field-list calls above take a data source name
		/// instead of a DataSourceId.
		/// </summary>
		[OperationContract]
		string GetDataSourceDisplayName(string dataSourceName, string dataMember);

		[OperationContract]
		PropertyDescriptorProxy[] GetItemProperties(string dataSourceName, string dataMember);

		[OperationContract]
		PropertyDescriptorProxy[] GetListItemProperties(string dataSourceName, string dataMember);
		#region IPrintingService implementation
		/// <summary>
		/// Every printing operation from here on also has WebInvoke with JSON request and response
		/// formats, so it can be reached through web HTTP as well as SOAP; GetPages is the one
		/// exception.
		/// </summary>
		[OperationContract,
		FaultContract(typeof(FaultException)),
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json)]
		ReportParameterContainer GetReportParameters(InstanceIdentity identity);

		/// <summary>
		/// The returned DocumentId is the handle that every build, page and document-data call
		/// below takes.
		/// </summary>
		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		DocumentId StartBuild(InstanceIdentity identity, ReportBuildArgs buildArgs);

		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		void StopBuild(DocumentId documentId);

		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		BuildStatus GetBuildStatus(DocumentId documentId);

		/// <summary>
		/// Returns one page, chosen by pageIndex, as a string.
		/// </summary>
		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility);

		/// <summary>
		/// Returns several pages in one byte array; it has no WebInvoke, unlike its neighbours.
		/// </summary>
		[OperationContract,
		FaultContract(typeof(FaultException))]
		byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility);

		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		DocumentData GetDocumentData(DocumentId documentId);

		/// <summary>
		/// Turns a DocumentId into a PrintId, which the print calls below take instead.
		/// </summary>
		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility);

		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		void StopPrint(PrintId printId);

		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		PrintStatus GetPrintStatus(PrintId printId);

		/// <summary>
		/// Returns the print result as a Stream, not as a byte array.
		/// </summary>
		[OperationContract,
		WebInvoke(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json),
		FaultContract(typeof(FaultException))]
		Stream GetPrintDocument(PrintId printId);
		#endregion
	}
}
