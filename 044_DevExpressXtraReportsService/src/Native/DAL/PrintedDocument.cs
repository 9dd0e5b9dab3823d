using System;
using DevExpress.Xpo;

namespace DevExpress.XtraReports.Service.Native.DAL {
    /// <summary>
    /// A print job in storage: its state and the printed content, kept as chunks.
    /// </summary>
    public class PrintedDocument : XPObject {
        public PrintedDocument(Session session) : base(session) { }

        public string PrintId { get; set; }
        public string DocumentId { get; set; }
        public int Status { get; set; }
        public int ProgressPosition { get; set; }
        public string FaultMessage { get; set; }
        public bool ShouldStop { get; set; }

        [Association("PrintedDocument-Content")]
        public XPCollection<PrintedChunk> Content {
            get { return GetCollection<PrintedChunk>("Content"); }
        }
    }
}
