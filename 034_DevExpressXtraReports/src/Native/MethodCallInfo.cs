/*
 * Data contract that pairs an operation name with its positional arguments.
 */
using System.Runtime.Serialization;

namespace DevExpress.XtraReports.Native {
	[DataContract]
	public struct MethodCallInfo {
		[DataMember]
		public string MethodName { get; set; }
		[DataMember]
		public object[] Arguments { get; set; }
	}
}
