/*
 * Declares a settable delegate that produces an IDataContextService for a given XtraReport.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
	using DevExpress.Data.Browsing.Design;
	using DevExpress.XtraReports.UI;
	using System;
	public interface IDesignFactory {
		Func<XtraReport, IDataContextService> CreateDataContextService { set; get; }
	}
}
