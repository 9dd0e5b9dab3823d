/*
 * Declares the step that builds a report into a document stored under a DocumentId, using the
 * report configuration, page data and a watermark, plus a flag that switches page-request
 * processing on or off.
 */
using DevExpress.XtraReports.UI;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.Service.Native.Extensions;
using DevExpress.XtraReports.Service.Native;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using LogMessageType = DevExpress.Xpf.Printing.Service.LogMessageType;

namespace DevExpress.XtraReports.Service.Common {
	public interface IDocumentBuilder {
		bool ProcessPageRequests { get; set; }
		void Build(DocumentId documentId, XtraReport report, ReportConfiguration reportConfiguration, PageData pageData, Watermark watermark);
	}
}
