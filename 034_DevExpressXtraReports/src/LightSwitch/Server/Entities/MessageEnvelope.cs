/*
 * Entity row that holds a serialized report-service call in Message.
 */
using System.ComponentModel.DataAnnotations;

namespace DevExpress.XtraReports.LightSwitch.Server.Entities {
	public class MessageEnvelope {
		[Key]
		public int Id { get; set; }

		[ConcurrencyCheck]
		public int RowVersion { get; set; }

		public byte[] Message { get; set; }
	}
}
