/*
 * Declares one print-side step: preparing the pages of the document named by DocumentId for the
 * print job named by PrintId, in the requested page compatibility.
 */
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.Service.Native;
using DevExpress.XtraReports.Native;
using DevExpress.XtraPrinting.Export.Web;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Common {
	public interface IDocumentPrinter {
		void PreparePages(DocumentId documentId, PrintId printId, PageCompatibility compatibility);
	}
}
