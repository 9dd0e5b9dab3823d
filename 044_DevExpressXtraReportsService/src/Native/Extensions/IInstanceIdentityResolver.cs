/*
 * Declares how a client's InstanceIdentity is turned into the XtraReport it refers to.
 */
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Native.Extensions {
	public interface IInstanceIdentityResolver {
		XtraReport Resolve(InstanceIdentity identity);
	}
}
