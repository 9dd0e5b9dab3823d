/*
 * Plain data holders for a delta: its type, a positive-meaning flag, and text with a default-color
 * flag.
 */
namespace DevExpress.XtraDashboard.Web.Data {
	public class JSONDeltaText {
		public string value { get; set; }
		public bool useDefaultColor { get; set; }
	}

	public class JSONDelta {
		public string type { get; set; }
		public bool hasPositiveMeaning { get; set; }
		public JSONDeltaText text { get; set; }
	}
}
