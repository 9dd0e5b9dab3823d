/*
 * Supplies the inherited license provider with the product kind that this library reports.
 */
using DevExpress.Utils.About;

namespace DevExpress.XtraDashboard.Web.Internal {
    public class DXDashboardLicenseProvider : DXLicenseProvider {
        protected override ProductKind Kind { get { return ProductKind.DevExpressRepresentationsWeb; } }
    }
}
