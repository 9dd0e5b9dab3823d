/*
 * Builds a report's pages and records them, with progress and final state, in a shared document
 * record. Build applies the requested page settings and watermark. It creates the document when
 * asked to or when the report has no pages yet, then completes the record; any exception turns the
 * record into a fault. While the document is being created, a page request processor started on
 * another thread can store pages as they appear. The builder and that processor therefore load and
 * save the record only under the build service's SyncRoot, and Complete stores just the pages the
 * record lacks.
 */
using System;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Service;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native.Services.Domain;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.Service.Native.Services.Transient;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Services.Domain {
    /// <summary>
    /// Builds one report's document into storage. With ProcessPageRequests set, a page request
    /// processor stores pages while the build goes on; otherwise all pages are stored at the end.
    /// </summary>
    public class DocumentBuilder : IDocumentBuilder {
        readonly IDocumentMediatorFactory documentMediatorFactory;
        readonly IDocumentBuildFactory documentBuildFactory;
        readonly IThreadFactoryService threadFactoryService;
        readonly IDocumentExportService documentExportService;
        readonly ISerializationService serializationService;
        readonly IDocumentBuildService documentBuildService;
        readonly IPagesRequestProcessor pagesRequestProcessor;

        public DocumentBuilder(IDocumentMediatorFactory documentMediatorFactory, IDocumentBuildFactory documentBuildFactory, IThreadFactoryService threadFactoryService, IDocumentExportService documentExportService, ISerializationService serializationService, IDocumentBuildService documentBuildService, IPagesRequestProcessor pagesRequestProcessor) {
            Guard.ArgumentNotNull(documentMediatorFactory, "documentMediatorFactory");
            Guard.ArgumentNotNull(documentBuildFactory, "documentBuildFactory");
            Guard.ArgumentNotNull(threadFactoryService, "threadFactoryService");
            Guard.ArgumentNotNull(documentExportService, "documentExportService");
            Guard.ArgumentNotNull(serializationService, "serializationService");
            Guard.ArgumentNotNull(documentBuildService, "documentBuildService");
            Guard.ArgumentNotNull(pagesRequestProcessor, "pagesRequestProcessor");
            this.documentMediatorFactory = documentMediatorFactory;
            this.documentBuildFactory = documentBuildFactory;
            this.threadFactoryService = threadFactoryService;
            this.documentExportService = documentExportService;
            this.serializationService = serializationService;
            this.documentBuildService = documentBuildService;
            this.pagesRequestProcessor = pagesRequestProcessor;
            // Page requests are processed unless a caller turns this off before calling Build.
            ProcessPageRequests = true;
        }

        public bool ProcessPageRequests { get; set; }

        public void Build(DocumentId documentId, XtraReport report, ReportConfiguration reportConfiguration, PageData pageData, Watermark watermark) {
            try {
                // Page settings and the watermark are applied before the document is created, so
                // new pages are laid out with them; both are optional.
                if(pageData != null) {
                    report.PaperKind = pageData.PaperKind;
                    report.Landscape = pageData.Landscape;
                    report.Margins = pageData.Margins;
                }
                if(watermark != null)
                    report.Watermark.CopyFrom(watermark);
                PrintingSystemBase printingSystem = report.PrintingSystem;
                // An already built document is reused as it is unless the configuration forces a
                // rebuild; either way Complete then stores its pages.
                if(reportConfiguration.ForceCreateDocument || printingSystem.Pages.Count == 0)
                    CreateDocument(documentId, report, printingSystem);
                Complete(documentId, report, printingSystem);
            } catch(Exception e) {
                DefaultLogger.Current.Log(LogMessageType.Error, e.ToString());
                lock(documentBuildService.SyncRoot) {
                    using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                        mediator.Status = TaskStatus.Fault;
                        mediator.Fault = new ServiceFault { Message = e.Message, FullMessage = e.ToString() };
                        mediator.Save();
                    }
                }
            } finally {
                // When the configuration says so, the report is disposed here after success and
                // after a fault alike.
                if(reportConfiguration.Dispose)
                    report.Dispose();
            }
        }

        void CreateDocument(DocumentId documentId, XtraReport report, PrintingSystemBase printingSystem) {
            // Without page requests no processor is started, and the other handle type still lets
            // the page callback call Raise.
            using(IDuplexEventWaitHandle waitHandle = ProcessPageRequests ? (IDuplexEventWaitHandle)new DuplexEventWaitHandle() : new FakeDuplexEventWaitHandle()) {
                // The processor waits on this handle for the first page before it starts copying
                // pages.
                if(ProcessPageRequests)
                    threadFactoryService.Start(() => pagesRequestProcessor.Process(printingSystem, documentId, waitHandle));
                bool firstPage = true;
                documentBuildFactory.CreatePageBuildStrategy().Build(report, page => {
                    // The processor starts storing once the first page exists; Raise returns
                    // when it has taken the signal.
                    if(firstPage) {
                        firstPage = false;
                        waitHandle.Raise();
                    }
                    lock(documentBuildService.SyncRoot) {
                        using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                            // The stop flag is read once per page, so a stop request ends the
                            // build at the next page with an exception that Build records as a
                            // fault.
                            if(mediator.ShouldStop)
                                throw new OperationCanceledException("The document build was stopped.");
                            // Each new page moves progress one step, held at 99 so that only
                            // Complete sets 100; after 150 pages it reads 99.
                            mediator.ProgressPosition = Math.Min(99, mediator.ProgressPosition + 1);
                            mediator.Save();
                        }
                    }
                });
            }
        }

        void Complete(DocumentId documentId, XtraReport report, PrintingSystemBase printingSystem) {
            lock(documentBuildService.SyncRoot) {
                using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                    // Pages, the report's current page settings and watermark, and the Complete
                    // status are saved in one locked step. The processor, which stops once the
                    // status leaves InProgress, therefore adds nothing after this.
                    StorePages(mediator, printingSystem);
                    mediator.SerializedPageData = serializationService.SerializePageData(new PageData { PaperKind = report.PaperKind, Landscape = report.Landscape, Margins = report.Margins });
                    mediator.SerializedWatermark = serializationService.SerializeWatermark(report.Watermark);
                    mediator.ProgressPosition = 100;
                    mediator.Status = TaskStatus.Complete;
                    mediator.Save();
                }
            }
        }

        /// <summary>
        /// Stores the pages not stored yet; the caller holds the build service's SyncRoot.
        /// </summary>
        internal static void StorePages(IDocumentMediator mediator, PrintingSystemBase printingSystem) {
            // Starting at the stored count skips pages the processor already saved: with 3 of 10
            // stored, pages 3 to 9 are added.
            for(int i = mediator.PageCount; i < printingSystem.Pages.Count; i++)
                mediator.AddPage(printingSystem.Pages[i].Serialize());
        }
    }
}
