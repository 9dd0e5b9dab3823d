using System;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Factories {
    /// <summary>
    /// Creates reports by type name, first as a specific (assembly-qualified) name, then by
    /// searching the application domain.
    /// </summary>
    public class ReportFactory : IReportFactory {
        static readonly ITypeResolver[] TypeResolvers = { new SpecificNameTypeResolver(), new DomainTypeResolver() };
        readonly IDocumentBuildFactory documentBuildFactory;

        public ReportFactory(IDocumentBuildFactory documentBuildFactory) {
            Guard.ArgumentNotNull(documentBuildFactory, "documentBuildFactory");
            this.documentBuildFactory = documentBuildFactory;
        }

        /// <summary>
        /// Returns null for a name that is no report type, so the caller can raise its fault.
        /// </summary>
        public virtual XtraReport Create(string reportTypeName) {
            Type reportType = TypeResolvers.Select(r => r.Resolve(reportTypeName)).FirstOrDefault(t => t != null);
            if(reportType == null || !typeof(XtraReport).IsAssignableFrom(reportType))
                return null;
            return Create(reportType);
        }

        public virtual XtraReport Create(Type reportType) {
            Guard.ArgumentNotNull(reportType, "reportType");
            return (XtraReport)Activator.CreateInstance(reportType);
        }

        /// <summary>
        /// The visible parameters by path, with their current values; the client asks for values
        /// when there is any.
        /// </summary>
        public virtual ReportParameterContainer GetReportParameters(XtraReport report) {
            NestedParameterPathCollector collector = documentBuildFactory.CreateNestedParameterCollector();
            ReportParameter[] parameters = collector.CollectParameters(report)
                .Where(p => p.Value.Visible)
                .Select(p => new ReportParameter { Path = p.Key, Name = p.Value.Name, Description = p.Value.Description, Visible = p.Value.Visible, Value = p.Value.Value })
                .ToArray();
            return new ReportParameterContainer { Parameters = parameters, ShouldRequestParameters = parameters.Length > 0 };
        }
    }
}
