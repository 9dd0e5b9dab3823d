/*
 * Exposes one chart row to the JSON writer. Every value but the last is named y0, y1 and so on,
 * the last one is x, and a non-null tag adds a "tag" property, so a null tag adds no property.
 */
namespace DevExpress.XtraDashboard.Web.Native {
	using DevExpress.Web.ASPxClasses.Internal;

	public class ChartDataSourceItem : IJSONCustomObject {
		readonly object[] data;
		readonly object tagValue;

		int IJSONCustomObject.PropertiesCount { get { return data.Length + (tagValue == null ? 0 : 1); } }

		public ChartDataSourceItem(object[] data, object tagValue) {
			this.data = data;
			this.tagValue = tagValue;
		}

		string IJSONCustomObject.GetPropertyName(int index) {
			int dataLength = data.Length;
			if (index >= dataLength)
				return "tag";
			else if (index == dataLength - 1)
				return "x";
			return "y" + index;
		}

		object IJSONCustomObject.GetPropertyValue(int index) {
			if (index < data.Length)
				return data[index];
			return tagValue;
		}
	}
}
