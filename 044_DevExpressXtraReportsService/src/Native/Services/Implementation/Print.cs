/*
 * Stores print jobs and turns built documents into printable page markup. PrintFactory gives each
 * print mediator its own data session and resolves the document printer from the service provider.
 * PrintMediator maps one job row onto the mediator properties and keeps the job's content as
 * indexed chunk rows. DocumentPrinter reads a complete document's pages and writes their markup
 * into one stream, checking for a stop and updating progress per page. It then stores that stream
 * as the job's content, or a fault when anything fails.
 */
using System;
using System.IO;
using System.Linq;
using System.ServiceModel;
using System.Text;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Service;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.Xpo;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Native.Services.Implementation {
    public class PrintFactory : IPrintFactory {
        readonly IDALService dalService;
        readonly IServiceProvider serviceProvider;

        public PrintFactory(IDALService dalService, IServiceProvider serviceProvider) {
            Guard.ArgumentNotNull(dalService, "dalService");
            Guard.ArgumentNotNull(serviceProvider, "serviceProvider");
            this.dalService = dalService;
            this.serviceProvider = serviceProvider;
        }
        public IPrintMediator CreatePrintMediator(PrintId printId, MediatorInitialization init) {
            // A new session per call means each mediator reads and saves on its own, and disposing
            // the mediator closes that session.
            return new PrintMediator(dalService.CreateSession(), printId, init);
        }
        public IDocumentPrinter CreateDocumentPrinter() {
            return serviceProvider.GetService<IDocumentPrinter>();
        }
    }

    /// <summary>
    /// One print job in storage; its content is cut into chunks when set and joined when read.
    /// </summary>
    public class PrintMediator : IPrintMediator {
        const int ChunkSize = 64 * 1024;
        readonly Session session;
        readonly PrintId id;
        readonly PrintedDocument entity;

        public PrintMediator(Session session, PrintId printId, MediatorInitialization init) {
            this.session = session;
            id = printId;
            // Create inserts a new row already in progress; Load finds the row by its print id and
            // faults if there is none.
            if(init == MediatorInitialization.Create) {
                entity = new PrintedDocument(session) { PrintId = printId.Value, Status = (int)TaskStatus.InProgress };
                entity.Save();
            } else {
                entity = session.FindObject<PrintedDocument>(d => d.PrintId == printId.Value);
                if(entity == null)
                    throw new FaultException("There is no such print job");
            }
        }
        public PrintId Id { get { return id; } }
        public PrintedDocument Entity { get { return entity; } }
        public TaskStatus Status { get { return (TaskStatus)entity.Status; } set { entity.Status = (int)value; } }
        public int ProgressPosition { get { return entity.ProgressPosition; } set { entity.ProgressPosition = value; } }
        public ServiceFault Fault {
            // Only the message is kept in the row, so a fault read back has no full text.
            get { return entity.FaultMessage == null ? null : new ServiceFault { Message = entity.FaultMessage }; }
            set { entity.FaultMessage = value == null ? null : value.Message; }
        }
        public bool ShouldStop { get { return entity.ShouldStop; } set { entity.ShouldStop = value; } }
        public Stream Content {
            get {
                var stream = new MemoryStream();
                // Chunks are joined in index order, and the stream is rewound so readers start at
                // its first byte.
                foreach(PrintedChunk chunk in entity.Content.OrderBy(c => c.Index))
                    stream.Write(chunk.Data, 0, chunk.Data.Length);
                stream.Position = 0;
                return stream;
            }
            set {
                // Setting content replaces it: old chunks are deleted, then the stream is read
                // from its current position in 64 KiB chunks numbered from 0. A 150,000-byte
                // stream gives chunks 0 and 1 of 65,536 bytes and chunk 2 of 18,928.
                foreach(PrintedChunk chunk in entity.Content)
                    chunk.Delete();
                var buffer = new byte[ChunkSize];
                int read, index = 0;
                while((read = value.Read(buffer, 0, buffer.Length)) > 0) {
                    // Take copies the bytes read into a new array, so reusing the buffer for the
                    // next read leaves saved chunks unchanged.
                    var chunk = new PrintedChunk(session) { Owner = entity, Index = index++, Data = buffer.Take(read).ToArray() };
                    chunk.Save();
                }
            }
        }
        public void Save() { entity.Save(); }
        public void Dispose() { session.Dispose(); }
    }

    /// <summary>
    /// Writes the pages of a built document, as page markup, into the print job's content.
    /// </summary>
    public class DocumentPrinter : IDocumentPrinter {
        readonly IDocumentMediatorFactory documentMediatorFactory;
        readonly IPrintFactory printFactory;

        public DocumentPrinter(IDocumentMediatorFactory documentMediatorFactory, IPrintFactory printFactory) {
            Guard.ArgumentNotNull(documentMediatorFactory, "documentMediatorFactory");
            Guard.ArgumentNotNull(printFactory, "printFactory");
            this.documentMediatorFactory = documentMediatorFactory;
            this.printFactory = printFactory;
        }

        public void PreparePages(DocumentId documentId, PrintId printId, PageCompatibility compatibility) {
            // The job is loaded outside the try, so a missing job throws to the caller; any later
            // failure is stored on the job instead.
            using(IPrintMediator printMediator = printFactory.CreatePrintMediator(printId, MediatorInitialization.Load)) {
                try {
                    using(IDocumentMediator documentMediator = documentMediatorFactory.Create(documentId, MediatorInitialization.Load))
                    using(var content = new MemoryStream()) {
                        // Only a complete document is printed, since before that the builder may
                        // still be adding pages.
                        if(documentMediator.Status != TaskStatus.Complete)
                            throw new FaultException("The document is not built");
                        // The writer uses UTF-8 without a byte order mark, and the root element
                        // carries the page count.
                        var writer = new StreamWriter(content, new UTF8Encoding(false));
                        writer.Write("<PrintDocument Pages=\"" + documentMediator.PageCount + "\">");
                        for(int i = 0; i < documentMediator.PageCount; i++) {
                            if(printMediator.ShouldStop)
                                throw new OperationCanceledException("The print job was stopped.");
                            writer.Write(XamlPageExporter.Export(Page.Deserialize(documentMediator.GetPage(i)), compatibility));
                            // Progress uses integer division: with 3 pages it goes 33, 66, 100.
                            // With no pages the loop is skipped and the content is just the root
                            // element.
                            printMediator.ProgressPosition = (i + 1) * 100 / documentMediator.PageCount;
                            printMediator.Save();
                        }
                        writer.Write("</PrintDocument>");
                        // Flushing moves the buffered text into content, which is rewound so the
                        // setter copies it from the start. The writer is not disposed, since that
                        // would close content.
                        writer.Flush();
                        content.Position = 0;
                        printMediator.Content = content;
                    }
                    printMediator.Status = TaskStatus.Complete;
                } catch(Exception e) {
                    DefaultLogger.Current.Log(LogMessageType.Error, e.ToString());
                    printMediator.Fault = new ServiceFault { Message = e.Message, FullMessage = e.ToString() };
                    printMediator.Status = TaskStatus.Fault;
                }
                // The final status, complete or faulted, is saved here in both cases.
                printMediator.Save();
            }
        }
    }
}
