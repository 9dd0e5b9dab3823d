/*
 * Builds the service container for report services under LightSwitch. The bootstrapper keeps the
 * base registrations and adds LightSwitch versions of cleaning, endpoint, thread, report-factory
 * and document-builder services. It also replaces the data-context factory with one based on
 * LightSwitch.
 */
using DevExpress.Data.Browsing.Design;
using DevExpress.XtraReports.Native.Data;
using DevExpress.XtraReports.Service.Native.ServiceContainer;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.Xpf.Printing.Service.Native.ServiceContainer;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.XtraReports.LightSwitch.Server.Native.Services;
using DevExpress.XtraReports.LightSwitch.Server.Native.Services.Factory;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.Service.Common;
namespace DevExpress.XtraReports.LightSwitch.Server.Native {
	public class LSBootstrapper : XRBootstrapper {
		static readonly LSBootstrapper instance = new LSBootstrapper();

		public static IntegrityContainerCreator CreateInitializedContainer() {
			// Builds the container through XpfServiceBootstrapper, using the single static
			// instance so that the override below is the one applied.
			return new IntegrityContainerCreator(20, () => XpfServiceBootstrapper.CreateInitializedContainer(instance));
		}
		protected override void InitializeContainerCore(IIntegrityContainer container) {
			// The base registrations come first. The IDesignFactory resolved below must already be
			// registered by then.
			base.InitializeContainerCore(container);
			container.RegisterType<ICleanService, StubCleanService>();
			container.RegisterType<IOperationEndpointService, LightSwitchOperationEndpointService>();
			container.RegisterType<IThreadFactoryService, ThreadWebFactoryService>();
			container.RegisterType<IReportFactory, LSReportFactory>();
			container.RegisterType<IDocumentBuilder, LightSwitchDocumentBuilder>(ContainerRegistrationKind.Factory);
			IDesignFactory designFactory = container.Resolve<IDesignFactory>();
			// The factory casts its argument to XtraReport, so any other report type throws
			// InvalidCastException.
			designFactory.CreateDataContextService = (report) => new LSDataContextService((XtraReport)report);
		}
	}
}
