/*
 * Declares printing for a document that already has a DocumentId. StartPrint returns a PrintId,
 * and that id keys cancelling the print, polling its status and fetching the resulting Stream.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Domain {
	using System.IO;
	
	using DevExpress.XtraPrinting;
	using DevExpress.XtraPrinting.Native;
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Services.Factories;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.Xpf.Printing.Service.Common;
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	public interface IDocumentPrintService
	{
		PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility);
		void StopPrint(PrintId printId);
		PrintStatus GetPrintStatus(PrintId printId);
		Stream GetPrintDocument(PrintId printId);
	}
}
