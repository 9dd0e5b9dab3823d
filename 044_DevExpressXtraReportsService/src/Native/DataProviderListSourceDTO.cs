/*
 * A plain holder that pairs a data source name with a data member. Both strings are null until
 * they are set.
 */
using System.Runtime.Serialization;

namespace DevExpress.XtraReports.Service.Native {
	public class DataProviderListSourceDTO {
		public string DataSourceName { get; set; }
		public string DataMember { get; set; }
	}
}
