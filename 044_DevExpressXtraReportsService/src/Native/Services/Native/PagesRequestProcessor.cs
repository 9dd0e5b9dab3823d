/*
 * Copies pages into the document record while a build is running. Process first waits for the
 * builder's first-page signal. Then, under the same lock the builder uses, it stores the pages the
 * record lacks, repeating every 50 ms until the document stops creating or the record leaves the
 * in-progress state.
 */
using System;
using System.Threading;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Service.Native.Services.Domain;
using DevExpress.XtraReports.Service.Native.Services.Transient;

namespace DevExpress.XtraReports.Service.Native.Services.Native {
    /// <summary>
    /// Stores the pages of a document while it is being built, so clients can fetch the first
    /// pages before the build ends.
    /// </summary>
    public class PagesRequestProcessor : IPagesRequestProcessor {
        static readonly TimeSpan FirstPageTimeout = TimeSpan.FromSeconds(30);
        static readonly TimeSpan PollInterval = TimeSpan.FromMilliseconds(50);
        readonly IDocumentMediatorFactory documentMediatorFactory;
        readonly IDocumentBuildService documentBuildService;

        public PagesRequestProcessor(IDocumentMediatorFactory documentMediatorFactory, IDocumentBuildService documentBuildService) {
            Guard.ArgumentNotNull(documentMediatorFactory, "documentMediatorFactory");
            Guard.ArgumentNotNull(documentBuildService, "documentBuildService");
            this.documentMediatorFactory = documentMediatorFactory;
            this.documentBuildService = documentBuildService;
        }

        public void Process(PrintingSystemBase printingSystem, DocumentId documentId, IDuplexEventWaitHandle waitHandle) {
            // If no first page is signaled within 30 seconds nothing is copied here; Complete
            // still stores every page.
            if(!waitHandle.Wait(FirstPageTimeout))
                return;
            bool creating;
            do {
                // The flag is read before copying, so the pass that sees creation finished still
                // stores every page made before it finished.
                creating = printingSystem.Document.IsCreating;
                lock(documentBuildService.SyncRoot) {
                    using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                        // Once the builder has completed or faulted the record, it owns the pages
                        // and this loop stops.
                        if(mediator.Status != TaskStatus.InProgress)
                            return;
                        // The count is read once, so each pass has a fixed end while pages keep
                        // being added.
                        int count = printingSystem.Pages.Count;
                        for(int i = mediator.PageCount; i < count; i++)
                            mediator.AddPage(printingSystem.Pages[i].Serialize());
                    }
                }
                if(creating)
                    Thread.Sleep(PollInterval);
            } while(creating);
        }
    }
}
