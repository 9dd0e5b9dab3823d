/*
 * Declares creation of print objects: a mediator tied to one PrintId and its initialization data,
 * and a document printer.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.Xpf.Printing.Service.Common;
	public interface IPrintFactory {
		IPrintMediator CreatePrintMediator(PrintId printId, MediatorInitialization init);
		IDocumentPrinter CreateDocumentPrinter();
	}
}
