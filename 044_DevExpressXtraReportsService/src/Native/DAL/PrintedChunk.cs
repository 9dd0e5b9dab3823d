/*
 * A persisted XPO data chunk that belongs to one PrintedDocument through the
 * "PrintedDocument-Content" association. The Owner setter goes through SetPropertyValue, so XPO is
 * notified of the change.
 */
using System.Linq.Expressions;
using DevExpress.Xpf.Printing.Service.Native.DAL;
using DevExpress.Xpo;

namespace DevExpress.XtraReports.Service.Native.DAL {
	public class PrintedChunk : DataChunkBase<PrintedChunk> {
		[Association("PrintedDocument-Content")]
		public PrintedDocument Owner {
			get { return owner; }
			set {
				SetPropertyValue(() => Owner, ref owner, value);
			}
		}
		private PrintedDocument owner;

		public PrintedChunk(Session session) : base(session) { }
	}
}
