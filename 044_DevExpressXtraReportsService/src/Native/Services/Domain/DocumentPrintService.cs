/*
 * Starts, stops and reports on print jobs for built documents. StartPrint records a new job linked
 * to the document, hands page preparation to a thread and returns the job id at once. StopPrint,
 * GetPrintStatus and GetPrintDocument each load the job record afresh, so they see whatever the
 * preparing thread has saved.
 */
using System.IO;
using System.ServiceModel;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Native.Services.Domain {
    /// <summary>
    /// Prepares a built document for printing on a thread; status and content are read back
    /// from the stored print job.
    /// </summary>
    public class DocumentPrintService : IDocumentPrintService {
        readonly IPrintFactory printFactory;
        readonly IThreadFactoryService threadFactoryService;

        public DocumentPrintService(IPrintFactory printFactory, IThreadFactoryService threadFactoryService) {
            Guard.ArgumentNotNull(printFactory, "printFactory");
            Guard.ArgumentNotNull(threadFactoryService, "threadFactoryService");
            this.printFactory = printFactory;
            this.threadFactoryService = threadFactoryService;
        }

        public PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility) {
            PrintId printId = PrintId.GenerateNew();
            using(IPrintMediator mediator = printFactory.CreatePrintMediator(printId, MediatorInitialization.Create)) {
                mediator.Entity.DocumentId = documentId.Value;
                // The job is saved before the thread starts, so a status call made right after
                // StartPrint finds it.
                mediator.Save();
            }
            // The printer is resolved on the calling thread; only its PreparePages runs on the new
            // one.
            IDocumentPrinter printer = printFactory.CreateDocumentPrinter();
            threadFactoryService.Start(() => printer.PreparePages(documentId, printId, compatibility));
            return printId;
        }

        public void StopPrint(PrintId printId) {
            using(IPrintMediator mediator = printFactory.CreatePrintMediator(printId, MediatorInitialization.Load)) {
                // This only sets a request: the preparing thread reads the flag before each page
                // and then ends the job as faulted.
                mediator.ShouldStop = true;
                mediator.Save();
            }
        }

        public PrintStatus GetPrintStatus(PrintId printId) {
            using(IPrintMediator mediator = printFactory.CreatePrintMediator(printId, MediatorInitialization.Load)) {
                return new PrintStatus {
                    Status = mediator.Status,
                    ProgressPosition = mediator.ProgressPosition,
                    Fault = mediator.Fault
                };
            }
        }

        public Stream GetPrintDocument(PrintId printId) {
            using(IPrintMediator mediator = printFactory.CreatePrintMediator(printId, MediatorInitialization.Load)) {
                // Content exists only once the job is complete; a job that is still running or has
                // faulted gets a fault instead.
                if(mediator.Status != TaskStatus.Complete)
                    throw new FaultException(ReportServiceMessages.NoPrintDocument);
                return mediator.Content;
            }
        }
    }
}
