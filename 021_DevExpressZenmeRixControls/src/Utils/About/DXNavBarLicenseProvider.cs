/*
 * Reports the XtraNavBar product kind to the inherited license provider through the overridden
 * Kind property.
 */
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.About;
namespace DevExpress.ZenmeRix.Controls.Utils.About {
	public class DXNavBarLicenseProvider : DXLicenseProvider {
	protected override ProductKind Kind { get { return ProductKind.XtraNavBar; } }
	}
}
