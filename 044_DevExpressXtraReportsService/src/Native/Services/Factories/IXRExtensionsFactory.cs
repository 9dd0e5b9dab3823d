/*
 * Declares lookup of extension points. Each method returns a sequence, so a caller may get zero,
 * one or several resolvers, name generators, wizard processors, data-source services, designer
 * control services, report stores or identity resolvers.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
	using System.Collections.Generic;
	using DevExpress.XtraReports.Service.Extensions;
	using DevExpress.XtraReports.Service.Native.Extensions;

	public interface IXRExtensionsFactory {
		IEnumerable<IReportResolver> GetReportResolvers();
		IEnumerable<IWizardReportNameGenerator> GetWizardReportNameGenerators();
		IEnumerable<IWizardReportProcessor> GetWizardReportProcessors();
		IEnumerable<IDataSourceService> GetDataSourceServices();
		IEnumerable<IDesignerControlService> GetDesignerControlServices();
		IEnumerable<IDesignerReportStore> GetDesignerReportStores();
		IEnumerable<IInstanceIdentityResolver> GetInstanceIdentityResolvers();
	}
}
