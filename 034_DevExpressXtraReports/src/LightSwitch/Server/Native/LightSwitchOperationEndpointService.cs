/*
 * Endpoint service whose AttachVersionHeaderToResponse has an empty body, so calls to it add
 * nothing.
 */
using DevExpress.Xpf.Printing.Service.Native.Services;

namespace DevExpress.XtraReports.LightSwitch.Server.Native {
	internal class LightSwitchOperationEndpointService : OperationEndpointService {
		public LightSwitchOperationEndpointService() { }
		public override void AttachVersionHeaderToResponse() {
		}
	}
}
