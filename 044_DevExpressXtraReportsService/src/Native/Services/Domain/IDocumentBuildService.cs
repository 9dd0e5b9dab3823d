/*
 * Declares the steps of building a report document. StartBuild takes the report, its
 * configuration, page data and a watermark, and returns a DocumentId. That id then keys stopping
 * the build, polling its status, and fetching single pages, page batches or document data.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Domain {
	using DevExpress.XtraPrinting;
	using DevExpress.XtraPrinting.Drawing;
	using DevExpress.XtraPrinting.Native;
	using DevExpress.XtraReports.Serialization;
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Services.Transient;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.XtraReports.UI;
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	using DevExpress.Data.XtraReports.DataProviders;
	public interface IDocumentBuildService
	{
		/// <summary>
		/// A lock object for callers to share. This interface does not say which calls must hold
		/// it.
		/// </summary>
		object SyncRoot { get; }
		DocumentId StartBuild(XtraReport report, ReportConfiguration reportConfiguration, PageData pageData, Watermark watermark);
		void StopBuild(DocumentId documentId);
		BuildStatus GetBuildStatus(DocumentId documentId);
		string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility);
		/// <summary>
		/// Unlike GetPage, it returns several pages at once as raw bytes rather than as a string.
		/// </summary>
		byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility);
		DocumentData GetDocumentData(DocumentId documentId);
	}
}
