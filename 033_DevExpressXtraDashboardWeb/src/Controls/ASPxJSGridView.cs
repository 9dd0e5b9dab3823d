/*
 * Renders a list as a client-side grid widget. Setting DataSource also binds the private
 * ListSourceDataController. At script time OnBeforeGetJsScript takes a snapshot of FieldNames, and
 * InitProperties then emits one JSONGridDataItem per row plus columns, focus, style and event
 * options. Each row item reads its names and values back through the grid, so fieldNames has to be
 * set before serialization, and GetJSScript's order of calls ensures that.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.Data;
	using DevExpress.Web.ASPxClasses.Internal;
	using DevExpress.XtraDashboard.Web.Native;

	[ToolboxItemAttribute(false)]
	public class ASPxJSGridView : ASPxJSControl {
		readonly ListSourceDataController listSource = new ListSourceDataController();
		int focusedRowIndex = -1;
		bool focusRowOnRowClick;
		bool showHeaders = true;
		bool showBorderLines = true;
		string rowClickEventScript;
		string cellRenderEventScript;
		string renderingCompletedScript;
		IList<string> fieldNames;

		public int FocusedRowIndex { get { return focusedRowIndex; } set { focusedRowIndex = value; } }
		public bool FocusRowOnRowClick { get { return focusRowOnRowClick; } set { focusRowOnRowClick = value; } }
		public bool ShowHeaders { get { return showHeaders; } set { showHeaders = value; } }
		public bool ShowBorderLines { get { return showBorderLines; } set { showBorderLines = value; } }
		public string RowClickEventScript { get { return rowClickEventScript; } set { rowClickEventScript = value; } }
		public string RenderCellEventScript { get { return cellRenderEventScript; } set { cellRenderEventScript = value; } }
		public string RenderingCompletedScript { get { return renderingCompletedScript; } set { renderingCompletedScript = value; } }

		protected ListSourceDataController ListSource { get { return listSource; } }
		internal int DataItemPropertiesCount { get { return fieldNames.Count; } }
		public override object DataSource {
			get {
				return base.DataSource;
			}
			set {
				base.DataSource = value;
				// A source that isn't an IList sets the controller's list to null.
				listSource.ListSource = DataSource as System.Collections.IList;
			}
		}

		/// <summary>
		/// By default lists every column of the bound list in column order, and subclasses can
		/// override this to narrow or reorder the fields.
		/// </summary>
		protected virtual IList<string> FieldNames {
			get {
				List<string> names = new List<string>();
				foreach(DataColumnInfo column in listSource.Columns) {
					names.Add(column.Name);
				}
				return names;
			}
		}

		protected virtual IEnumerable<JSONGridColumn> Columns { get { return null; } }
		/// <summary>
		/// Row items hold only the grid and a row index, so values are read during serialization,
		/// not here.
		/// </summary>
		IList<object> Data {
			get {
				List<object> result = new List<object>();
				int count = listSource.ListSourceRowCount;
				for (int i = 0; i < count; i++) {
					result.Add(new JSONGridDataItem(this, i));
				}
				return result;
			}
		}

		public ASPxJSGridView() {
		}

		/// <summary>
		/// Names pass through CorrectFieldName, so a field net-sales is emitted as net_sales.
		/// </summary>
		internal string GetDataItemPropertyName(int index) { return JSONGridColumn.CorrectFieldName(fieldNames[index]); }
		internal object GetDataItemPropertyValue(int index, int rowIndex) {
			return GetDataItemPropertyValue(rowIndex, fieldNames[index]);
		}

		/// <summary>
		/// The controller is created with the control and released here, before the base disposal.
		/// </summary>
		public override void Dispose() {
			listSource.Dispose();
			base.Dispose();
		}

		protected override string GetJSClassName() { return "dxGridView"; }

		protected override void OnBeforeGetJsScript() {
			base.OnBeforeGetJsScript();
			fieldNames = FieldNames;
		}

		protected override void InitProperties(JSValues values) {
			values["dataSource"] = Data;
			object columns = Columns;
			if (columns != null)
				values["columns"] = columns;
			values["focusedIndex"] = focusedRowIndex;
			// Emitted only when false; otherwise the key is left out.
			if (!showHeaders)
				values["showHeaders"] = showHeaders;
			values["style.showBorderLines"] = showBorderLines;
			values["style.cellPadding"] = 8;
			values["focusRowOnRowClick"] = focusRowOnRowClick;
			// Each event script is wrapped in JSONScriptValue and added only when it is non-empty.
			if (!string.IsNullOrEmpty(rowClickEventScript))
				values["events.onRowClick"] = new JSONScriptValue(rowClickEventScript);
			if (!string.IsNullOrEmpty(cellRenderEventScript))
				values["events.onRenderCell"] = new JSONScriptValue(cellRenderEventScript);
			if (!string.IsNullOrEmpty(renderingCompletedScript))
				values["events.renderingCompleted"] = new JSONScriptValue(renderingCompletedScript);
		}

		protected virtual object GetDataItemPropertyValue(int rowIndex, string fieldName) {
			return listSource.GetRowValue(rowIndex, fieldName);
		}
	}
}
