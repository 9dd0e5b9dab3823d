/*
 * Declares a delegate for adding custom control properties and the service that backs the designer
 * field list. The report's data sources are registered first. After that they are addressed
 * through DataSourceId: one lookup goes from id to object, another from object to id. Item
 * properties, list item properties and display names are then asked for by id and data member, and
 * ClearByReport is keyed by report.
 */
using System.Collections.Generic;
using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.Service.Extensions;
using Proxy = DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.Data.XtraReports.Services;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.Data.XtraReports.DataProviders;
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.XtraReports.Native;

namespace DevExpress.XtraReports.Service.Native.Services {
	/// <summary>
	/// Its signature matches FillCustomProperties in IDesignerControlService and ReportService, so
	/// either method can be bound to it.
	/// </summary>
	public delegate void CustomizeXamlElementsProperties(string reportName, XRControl control, IDictionary<string, object> properties);
	public interface IDataSourceFieldListService {
		void RegisterDataSources(XtraReport report);
		/// <summary>
		/// GetDataSource and GetDataSourceId look up in opposite directions between an id and a
		/// data source object.
		/// </summary>
		object GetDataSource(DataSourceId dataSourceId);
		DataSourceId GetDataSourceId(object dataSource);
		/// <summary>
		/// Takes a report, unlike the id-based property lookups below.
		/// </summary>
		DataSourceInformation[] GetDataSources(XtraReport report);
		Proxy.PropertyDescriptorProxy[] GetItemProperties(DataSourceId dataSourceId, string dataMember);
		Proxy.PropertyDescriptorProxy[] GetListItemProperties(DataSourceId dataSourceId, string dataMember);
		string GetDataSourceDisplayName(DataSourceId dataSourceId, string dataMember);
		void ClearByReport(XtraReport report);
	}
}
