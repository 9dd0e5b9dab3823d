/*
 * Runs report builds in the background and serves their results from storage. StartBuild creates
 * the stored record through a document mediator, starts a builder on another thread and returns
 * the new id. The other methods each open a mediator that loads the record, read or update it
 * inside a lock on syncRoot, and dispose it before returning. GetPages packs several GetPage
 * results into one byte array.
 */
using System;
using System.IO;
using System.ServiceModel;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Services.Domain {
    /// <summary>
    /// Starts each build on a thread of its own, and answers status, page and document requests
    /// from the document kept in storage under its DocumentId.
    /// </summary>
    public class DocumentBuildService : IDocumentBuildService {
        /// <summary>
        /// Guards each mediator load and save in these methods. SyncRoot exposes it so other code
        /// can take the same lock. StartBuild does not take it.
        /// </summary>
        readonly object syncRoot = new object();
        readonly IDocumentBuildFactory documentBuildFactory;
        readonly IDocumentMediatorFactory documentMediatorFactory;
        readonly IThreadFactoryService threadFactoryService;

        public DocumentBuildService(IDocumentBuildFactory documentBuildFactory, IDocumentMediatorFactory documentMediatorFactory, IThreadFactoryService threadFactoryService) {
            Guard.ArgumentNotNull(documentBuildFactory, "documentBuildFactory");
            Guard.ArgumentNotNull(documentMediatorFactory, "documentMediatorFactory");
            Guard.ArgumentNotNull(threadFactoryService, "threadFactoryService");
            this.documentBuildFactory = documentBuildFactory;
            this.documentMediatorFactory = documentMediatorFactory;
            this.threadFactoryService = threadFactoryService;
        }

        public object SyncRoot { get { return syncRoot; } }

        public DocumentId StartBuild(XtraReport report, ReportConfiguration reportConfiguration, PageData pageData, Watermark watermark) {
            DocumentId documentId = DocumentId.GenerateNew();
            // The stored document exists before the id is returned, so a status request that
            // comes at once finds it in progress.
            using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Create))
                mediator.Name = report.DisplayName ?? report.Name;
            // The builder is created on the calling thread. Only Build runs on the started thread,
            // and StartBuild returns without waiting for it.
            var builder = documentBuildFactory.CreateDocumentBuilder();
            threadFactoryService.Start(() => builder.Build(documentId, report, reportConfiguration, pageData, watermark));
            return documentId;
        }

        public void StopBuild(DocumentId documentId) {
            lock(syncRoot) {
                using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                    // A build that is not in progress, such as one already complete, raises a
                    // FaultException. Otherwise the method only records the stop request in
                    // storage.
                    if(mediator.Status != TaskStatus.InProgress)
                        throw new FaultException(ReportServiceMessages.DocumentIsNotInProgress);
                    mediator.ShouldStop = true;
                    mediator.Save();
                }
            }
        }

        public BuildStatus GetBuildStatus(DocumentId documentId) {
            lock(syncRoot) {
                using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                    return new BuildStatus {
                        Status = mediator.Status,
                        ProgressPosition = mediator.ProgressPosition,
                        PageCount = mediator.PageCount,
                        Fault = mediator.Fault
                    };
                }
            }
        }

        public string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility) {
            byte[] page;
            // Only reading the page bytes is locked. Deserializing and exporting to XAML run
            // outside the lock, so they do not hold up other requests.
            lock(syncRoot) {
                using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load))
                    page = mediator.GetPage(pageIndex);
            }
            return XamlPageExporter.Export(Page.Deserialize(page), compatibility);
        }

        /// <summary>
        /// The pages as one array: their count, then each page's index and markup.
        /// </summary>
        public byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility) {
            // Each markup goes out as a BinaryWriter length-prefixed string. Indexes [0, 3] give
            // count 2, then 0 and its markup, then 3 and its markup. An empty array gives only the
            // count 0.
            using(var stream = new MemoryStream()) {
                using(var writer = new BinaryWriter(stream)) {
                    writer.Write(pageIndexes.Length);
                    foreach(int pageIndex in pageIndexes) {
                        writer.Write(pageIndex);
                        // Each page is read under its own lock, so the pages come from separate
                        // loads of the stored document.
                        writer.Write(GetPage(documentId, pageIndex, compatibility));
                    }
                }
                // Disposing the writer flushes it before ToArray, which MemoryStream still allows
                // once it is closed.
                return stream.ToArray();
            }
        }

        public DocumentData GetDocumentData(DocumentId documentId) {
            lock(syncRoot) {
                using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load)) {
                    // Only a complete document is served; any other status raises a
                    // FaultException.
                    if(mediator.Status != TaskStatus.Complete)
                        throw new FaultException("The document is not built");
                    // Every ExportFormat value is offered, whatever the document.
                    return new DocumentData {
                        DocumentName = mediator.Name,
                        PageCount = mediator.PageCount,
                        SerializedPageData = mediator.SerializedPageData,
                        SerializedWatermark = mediator.SerializedWatermark,
                        AvailableExportFormats = (ExportFormat[])Enum.GetValues(typeof(ExportFormat))
                    };
                }
            }
        }
    }
}
