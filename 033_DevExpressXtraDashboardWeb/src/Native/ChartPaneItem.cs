/*
 * Serializes a chart pane as a JSON object with a single "name" property, whatever index the
 * writer asks for.
 */
namespace DevExpress.XtraDashboard.Web.Native {
	using DevExpress.Web.ASPxClasses.Internal;

	public class ChartPaneItem : IJSONCustomObject {
		readonly string name;
		int IJSONCustomObject.PropertiesCount { get { return 1; } }

		public ChartPaneItem(string name) {
			this.name = name;
		}

		string IJSONCustomObject.GetPropertyName(int index) {
			return "name";
		}

		object IJSONCustomObject.GetPropertyValue(int index) {
			return name;
		}
	}
}
