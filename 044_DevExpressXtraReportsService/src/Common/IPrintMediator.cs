/*
 * Declares the settable state of one print job, keyed by PrintId over a PrintedDocument: its
 * status, progress position, fault, produced content stream and a stop flag, and it is disposable.
 */
using System;
using System.IO;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.Service.Common;
using DevExpress.Xpf.Printing.Service;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Common {
	public interface IPrintMediator : IEntityMediator<PrintId, PrintedDocument>, IDisposable {
		TaskStatus Status { get; set; }
		int ProgressPosition { get; set; }
		ServiceFault Fault { get; set; }
		Stream Content { get; set; }
		bool ShouldStop { get; set; }
	}
}
