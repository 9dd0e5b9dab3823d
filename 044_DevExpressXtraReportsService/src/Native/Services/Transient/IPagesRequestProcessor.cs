/*
 * Declares handling of page requests for one document. The processor receives the printing system,
 * the DocumentId and an IDuplexEventWaitHandle, all supplied by the caller.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Transient {
	using DevExpress.XtraPrinting;
	using DevExpress.XtraPrinting.Native;
	using DevExpress.XtraReports.Service.Common;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;

	public interface IPagesRequestProcessor {
		void Process(PrintingSystemBase printingSystem, DocumentId documentId, IDuplexEventWaitHandle waitHandle);
	}
}
