// Stand-in for the export service base: logging, storage of built documents and exports, serialization of page settings, threads and export.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Linq.Expressions;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Threading;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service.Native.DAL;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native.Services.Domain;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpo;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;

namespace DevExpress.Xpf.Printing.Service {
	public enum LogMessageType { Information, Warning, Error }
	public interface ILoggingService {
		void Log(LogMessageType type, string message);
	}
	public class TraceLoggingService : ILoggingService {
		public void Log(LogMessageType type, string message) { System.Diagnostics.Trace.WriteLine(type + ": " + message); }
	}
	public static class DefaultLogger {
		static readonly ILoggingService fallback = new TraceLoggingService();
		public static ILoggingService Current {
			get {
				try {
					return Native.ServiceContainer.DefaultContainer.Current.Resolve<ILoggingService>() ?? fallback;
				} catch(InvalidOperationException) {
					return fallback;
				}
			}
		}
	}

	[ServiceContract]
	public interface IExportService {
		[OperationContract, FaultContract(typeof(FaultException))]
		ExportId StartExport(DocumentId documentId, DocumentExportArgs exportArgs);
		[OperationContract, FaultContract(typeof(FaultException))]
		ExportStatus GetExportStatus(ExportId exportId);
		[OperationContract, FaultContract(typeof(FaultException))]
		Stream GetExportedDocument(ExportId exportId);
		[OperationContract]
		void ClearDocument(DocumentId documentId);
	}

	/// <summary>The service class of export operations; each operation stamps the response version header.</summary>
	[ServiceBehavior(InstanceContextMode = InstanceContextMode.PerCall, ConcurrencyMode = ConcurrencyMode.Multiple)]
	public class ExportService : IExportService {
		readonly IIntermediateExportService intermediateExportService;
		readonly IDALService dalService;
		readonly ICleanService cleanService;
		public ExportService(IIntermediateExportService intermediateExportService, IDALService dalService, ICleanService cleanService) {
			DevExpress.Utils.Guard.ArgumentNotNull(intermediateExportService, "intermediateExportService");
			DevExpress.Utils.Guard.ArgumentNotNull(dalService, "dalService");
			DevExpress.Utils.Guard.ArgumentNotNull(cleanService, "cleanService");
			this.intermediateExportService = intermediateExportService;
			this.dalService = dalService;
			this.cleanService = cleanService;
			AttachVersionHeader();
		}
		protected static ILoggingService Logger { get { return DefaultLogger.Current; } }
		static int initialized;
		public static void StaticSetContainer() {
			Native.ServiceContainer.DefaultContainer.SafeSetContainer(new Native.ServiceContainer.IntegrityContainerCreator(20, () => Native.XpfServiceBootstrapper.CreateInitializedContainer(new Native.XpfServiceBootstrapper())));
		}
		/// <summary>Registers the export contracts once with the known-type provider.</summary>
		public static void StaticInitialize() {
			if(Interlocked.Exchange(ref initialized, 1) == 0)
				ServiceKnownTypeProvider.Register(new[] { typeof(ExportId), typeof(DocumentExportArgs), typeof(ExportStatus), typeof(ExportFormat), typeof(ExportOptionKind) });
		}
		static void AttachVersionHeader() {
			var endpoint = Native.ServiceContainer.DefaultContainer.Current.Resolve<IOperationEndpointService>();
			if(endpoint != null)
				endpoint.AttachVersionHeaderToResponse();
		}
		public virtual ExportId StartExport(DocumentId documentId, DocumentExportArgs exportArgs) {
			cleanService.Clean();
			return intermediateExportService.StartExport(documentId, exportArgs);
		}
		public virtual ExportStatus GetExportStatus(ExportId exportId) { return intermediateExportService.GetExportStatus(exportId); }
		public virtual Stream GetExportedDocument(ExportId exportId) { return intermediateExportService.GetExportedDocument(exportId); }
		public virtual void ClearDocument(DocumentId documentId) { dalService.RemoveDocument(documentId); }
	}
}

namespace DevExpress.Xpf.Printing.Service.Common {
	public enum MediatorInitialization { Create, Load }
	/// <summary>Reads and writes one stored entity by its id.</summary>
	public interface IEntityMediator<TId, TEntity> {
		TId Id { get; }
		TEntity Entity { get; }
		void Save();
	}
	public interface IDocumentMediator : IEntityMediator<DocumentId, StoredDocument>, IDisposable {
		TaskStatus Status { get; set; }
		int ProgressPosition { get; set; }
		ServiceFault Fault { get; set; }
		bool ShouldStop { get; set; }
		int PageCount { get; }
		string Name { get; set; }
		string SerializedPageData { get; set; }
		string SerializedWatermark { get; set; }
		void AddPage(byte[] page);
		byte[] GetPage(int pageIndex);
	}
}

namespace DevExpress.Xpf.Printing.Service.Native.DAL {
	public class DataChunkBase<T> : XPObject where T : DataChunkBase<T> {
		public DataChunkBase(Session session) : base(session) { }
		public int Index { get; set; }
		public byte[] Data { get; set; }
	}
	public class StoredDocument : XPObject {
		public StoredDocument(Session session) : base(session) { Created = DateTime.UtcNow; }
		public string DocumentId { get; set; }
		public DateTime Created { get; set; }
		public int Status { get; set; }
		public int ProgressPosition { get; set; }
		public string FaultMessage { get; set; }
		public bool ShouldStop { get; set; }
		public string Name { get; set; }
		public string SerializedPageData { get; set; }
		public string SerializedWatermark { get; set; }
		[Association("StoredDocument-Pages")]
		public XPCollection<DocumentPage> Pages { get { return GetCollection<DocumentPage>("Pages"); } }
	}
	public class DocumentPage : DataChunkBase<DocumentPage> {
		DevExpress.Xpf.Printing.Service.Native.DAL.StoredDocument owner;
		public DocumentPage(Session session) : base(session) { }
		[Association("StoredDocument-Pages")]
		public StoredDocument Owner { get { return owner; } set { SetPropertyValue(() => Owner, ref owner, value); } }
	}
	public class ExportedDocument : XPObject {
		public ExportedDocument(Session session) : base(session) { Created = DateTime.UtcNow; }
		public string ExportId { get; set; }
		public string DocumentId { get; set; }
		public DateTime Created { get; set; }
		public int Status { get; set; }
		public string FaultMessage { get; set; }
		public byte[] Content { get; set; }
	}
}

namespace DevExpress.Xpf.Printing.Service.Native.Services {
	public interface IDALService {
		Session CreateSession();
		void RemoveDocument(DocumentId documentId);
	}
	/// <summary>Sessions on one store that lives as long as the service's application domain.</summary>
	public class DALService : IDALService {
		static readonly InMemoryDataStore store = new InMemoryDataStore();
		public Session CreateSession() { return new Session(store); }
		public void RemoveDocument(DocumentId documentId) {
			using(Session session = CreateSession()) {
				StoredDocument document = session.FindObject<StoredDocument>(d => d.DocumentId == documentId.Value);
				if(document != null)
					document.Delete();
			}
		}
	}
	public interface ISerializationService {
		string SerializePageData(PageData pageData);
		PageData DeserializePageData(string value);
		string SerializeWatermark(Watermark watermark);
		Watermark DeserializeWatermark(string value);
	}
	/// <summary>Page settings and watermarks as "key=value" pairs joined by ';'.</summary>
	public class SerializationService : ISerializationService {
		static Dictionary<string, string> Split(string value) {
			return value.Split(';').Where(p => p.Contains("=")).ToDictionary(p => p.Substring(0, p.IndexOf('=')), p => p.Substring(p.IndexOf('=') + 1));
		}
		public string SerializePageData(PageData pageData) {
			Margins m = pageData.Margins;
			return string.Format(CultureInfo.InvariantCulture, "PaperKind={0};Landscape={1};Margins={2},{3},{4},{5}", pageData.PaperKind, pageData.Landscape, m.Left, m.Right, m.Top, m.Bottom);
		}
		public PageData DeserializePageData(string value) {
			if(string.IsNullOrEmpty(value))
				return null;
			var pairs = Split(value);
			int[] m = pairs["Margins"].Split(',').Select(x => int.Parse(x, CultureInfo.InvariantCulture)).ToArray();
			return new PageData {
				PaperKind = (PaperKind)Enum.Parse(typeof(PaperKind), pairs["PaperKind"]),
				Landscape = bool.Parse(pairs["Landscape"]),
				Margins = new Margins(m[0], m[1], m[2], m[3])
			};
		}
		public string SerializeWatermark(Watermark watermark) {
			return string.Format(CultureInfo.InvariantCulture, "Text={0};ForeColor={1};TextTransparency={2};ShowBehind={3}", watermark.Text, watermark.ForeColor.ToArgb(), watermark.TextTransparency, watermark.ShowBehind);
		}
		public Watermark DeserializeWatermark(string value) {
			if(string.IsNullOrEmpty(value))
				return null;
			var pairs = Split(value);
			return new Watermark {
				Text = pairs["Text"],
				ForeColor = Color.FromArgb(int.Parse(pairs["ForeColor"], CultureInfo.InvariantCulture)),
				TextTransparency = int.Parse(pairs["TextTransparency"], CultureInfo.InvariantCulture),
				ShowBehind = bool.Parse(pairs["ShowBehind"])
			};
		}
	}
	public interface ICleanService {
		void Clean();
	}
	/// <summary>Removes stored documents and exports older than a day.</summary>
	public class CleanService : ICleanService {
		readonly IDALService dalService;
		public CleanService(IDALService dalService) { this.dalService = dalService; }
		public void Clean() {
			DateTime limit = DateTime.UtcNow.AddDays(-1);
			using(Session session = dalService.CreateSession()) {
				foreach(StoredDocument d in session.Query<StoredDocument>().Where(d => d.Created < limit))
					d.Delete();
				foreach(ExportedDocument e in session.Query<ExportedDocument>().Where(e => e.Created < limit))
					e.Delete();
			}
		}
	}
	public interface IOperationEndpointService {
		void AttachVersionHeaderToResponse();
	}
	/// <summary>Adds the service version to the headers of the current WCF response.</summary>
	public class OperationEndpointService : IOperationEndpointService {
		public const string VersionHeaderName = "ServiceVersion";
		public virtual void AttachVersionHeaderToResponse() {
			OperationContext context = OperationContext.Current;
			if(context == null)
				throw new InvalidOperationException("There is no WCF operation context to attach the version header to.");
			context.OutgoingMessageHeaders.Add(MessageHeader.CreateHeader(VersionHeaderName, "urn:report-service", typeof(ExportService).Assembly.GetName().Version.ToString()));
		}
	}
	public interface IThreadFactoryService {
		Thread Start(Action action);
	}
	public class ThreadFactoryService : IThreadFactoryService {
		public Thread Start(Action action) {
			var thread = new Thread(() => action()) { IsBackground = true };
			thread.Start();
			return thread;
		}
	}
	public interface IResourceProviderService {
		void Clear(PrintingSystemBase printingSystem);
	}
	/// <summary>Releases the pages a printing system holds.</summary>
	public class ResourceProviderService : IResourceProviderService {
		public void Clear(PrintingSystemBase printingSystem) { printingSystem.ClearContent(); }
	}
	public interface IIntermediateExportService {
		ExportId StartExport(DocumentId documentId, DocumentExportArgs exportArgs);
		ExportStatus GetExportStatus(ExportId exportId);
		Stream GetExportedDocument(ExportId exportId);
	}
	/// <summary>Runs an export on a thread and keeps its result in storage.</summary>
	public class IntermediateExportService : IIntermediateExportService {
		readonly IDALService dalService;
		readonly IDocumentExportService documentExportService;
		readonly IThreadFactoryService threadFactoryService;
		public IntermediateExportService(IDALService dalService, IDocumentExportService documentExportService, IThreadFactoryService threadFactoryService) {
			this.dalService = dalService;
			this.documentExportService = documentExportService;
			this.threadFactoryService = threadFactoryService;
		}
		public ExportId StartExport(DocumentId documentId, DocumentExportArgs exportArgs) {
			ExportId exportId = ExportId.GenerateNew();
			Session session = dalService.CreateSession();
			var exported = new ExportedDocument(session) { ExportId = exportId.Value, DocumentId = documentId.Value, Status = (int)TaskStatus.InProgress };
			exported.Save();
			threadFactoryService.Start(() => {
				try {
					exported.Content = documentExportService.Export(documentId, exportArgs);
					exported.Status = (int)TaskStatus.Complete;
				} catch(Exception e) {
					exported.FaultMessage = e.Message;
					exported.Status = (int)TaskStatus.Fault;
				}
				exported.Save();
			});
			return exportId;
		}
		ExportedDocument Find(ExportId exportId) {
			using(Session session = dalService.CreateSession()) {
				ExportedDocument exported = session.FindObject<ExportedDocument>(e => e.ExportId == exportId.Value);
				if(exported == null)
					throw new FaultException("There is no such export");
				return exported;
			}
		}
		public ExportStatus GetExportStatus(ExportId exportId) {
			ExportedDocument exported = Find(exportId);
			return new ExportStatus {
				Status = (TaskStatus)exported.Status,
				ProgressPosition = exported.Status == (int)TaskStatus.Complete ? 100 : 0,
				Fault = exported.FaultMessage == null ? null : new ServiceFault { Message = exported.FaultMessage }
			};
		}
		public Stream GetExportedDocument(ExportId exportId) {
			ExportedDocument exported = Find(exportId);
			if(exported.Status != (int)TaskStatus.Complete)
				throw new FaultException("There is no completed exported document");
			return new MemoryStream(exported.Content, false);
		}
	}
}

namespace DevExpress.Xpf.Printing.Service.Native.Services.Domain {
	public interface IDocumentExportService {
		byte[] Export(DocumentId documentId, DocumentExportArgs exportArgs);
	}
	/// <summary>Exports the stored pages of a built document with the engine's exporters.</summary>
	public class DocumentExportService : IDocumentExportService {
		readonly IDocumentMediatorFactory documentMediatorFactory;
		public DocumentExportService(IDocumentMediatorFactory documentMediatorFactory) { this.documentMediatorFactory = documentMediatorFactory; }
		public byte[] Export(DocumentId documentId, DocumentExportArgs exportArgs) {
			var pages = new List<Page>();
			using(IDocumentMediator mediator = documentMediatorFactory.Create(documentId, DevExpress.Xpf.Printing.Service.Common.MediatorInitialization.Load)) {
				if(mediator.Status != TaskStatus.Complete)
					throw new FaultException("The document is not built");
				for(int i = 0; i < mediator.PageCount; i++)
					pages.Add(Page.Deserialize(mediator.GetPage(i)));
			}
			using(var stream = new MemoryStream()) {
				string option = exportArgs.OptionValue;
				switch(exportArgs.Format) {
					case ExportFormat.Txt:
						new TextDocumentExporter(exportArgs.OptionKind == ExportOptionKind.TextSeparator ? option : "\t").Export(pages, stream);
						break;
					case ExportFormat.Csv:
						new TextDocumentExporter(exportArgs.OptionKind == ExportOptionKind.CsvSeparator ? option : ",").Export(pages, stream);
						break;
					case ExportFormat.Htm:
						new HtmlDocumentExporter().Export(pages, stream);
						break;
					// Only Txt, Csv and Htm are exported in this stub, and any other format ends
					// in a fault. The XtraPrinting engine's exporters also write formats such as
					// PDF, RTF, XLS and XLSX.
					default:
						throw new FaultException("The export format is not supported: " + exportArgs.Format);
				}
				return stream.ToArray();
			}
		}
	}
}

namespace DevExpress.Xpf.Printing.Service.Native.Services.Factories {
	using DevExpress.Xpf.Printing.Service.Common;
	public interface IDocumentMediatorFactory {
		IDocumentMediator Create(DocumentId documentId, MediatorInitialization initialization);
	}
	public class DocumentMediatorFactory : IDocumentMediatorFactory {
		readonly IDALService dalService;
		public DocumentMediatorFactory(IDALService dalService) { this.dalService = dalService; }
		public IDocumentMediator Create(DocumentId documentId, MediatorInitialization initialization) {
			return new DocumentMediator(dalService.CreateSession(), documentId, initialization);
		}
	}
	/// <summary>A built document in storage: its state and its pages as chunks.</summary>
	class DocumentMediator : IDocumentMediator {
		readonly Session session;
		readonly StoredDocument entity;
		readonly DocumentId id;
		public DocumentMediator(Session session, DocumentId documentId, MediatorInitialization initialization) {
			this.session = session;
			id = documentId;
			if(initialization == MediatorInitialization.Create) {
				entity = new StoredDocument(session) { DocumentId = documentId.Value, Status = (int)TaskStatus.InProgress };
				entity.Save();
			} else {
				entity = session.FindObject<StoredDocument>(d => d.DocumentId == documentId.Value);
				if(entity == null)
					throw new FaultException("There is no such document");
			}
		}
		public DocumentId Id { get { return id; } }
		public StoredDocument Entity { get { return entity; } }
		public TaskStatus Status { get { return (TaskStatus)entity.Status; } set { entity.Status = (int)value; } }
		public int ProgressPosition { get { return entity.ProgressPosition; } set { entity.ProgressPosition = value; } }
		public ServiceFault Fault {
			get { return entity.FaultMessage == null ? null : new ServiceFault { Message = entity.FaultMessage }; }
			set { entity.FaultMessage = value == null ? null : value.Message; }
		}
		public bool ShouldStop { get { return entity.ShouldStop; } set { entity.ShouldStop = value; } }
		public string Name { get { return entity.Name; } set { entity.Name = value; } }
		public string SerializedPageData { get { return entity.SerializedPageData; } set { entity.SerializedPageData = value; } }
		public string SerializedWatermark { get { return entity.SerializedWatermark; } set { entity.SerializedWatermark = value; } }
		public int PageCount { get { return entity.Pages.Count; } }
		public void AddPage(byte[] page) {
			new DocumentPage(session) { Owner = entity, Index = PageCount, Data = page }.Save();
		}
		public byte[] GetPage(int pageIndex) {
			DocumentPage page = entity.Pages.FirstOrDefault(p => p.Index == pageIndex);
			if(page == null)
				throw new FaultException("There is no page " + pageIndex);
			return page.Data;
		}
		public void Save() { entity.Save(); }
		public void Dispose() { session.Dispose(); }
	}
}
