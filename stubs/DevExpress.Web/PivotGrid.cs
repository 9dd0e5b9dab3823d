// Stand-in for the control library's pivot grid: groups the data source by row and column fields, sums the data fields, raises the cell events, renders a table.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Web;
using System.Web.UI;
using DevExpress.Data;
using DevExpress.Web.ASPxClasses;
using DevExpress.XtraPivotGrid;

namespace DevExpress.XtraPivotGrid {
	public enum PivotArea { RowArea, ColumnArea, FilterArea, DataArea }
	public enum PivotGridValueType { Value, Total, GrandTotal, CustomTotal }
	// The source rows behind one cell.
	public class PivotDrillDownDataSource {
		readonly ListSourceDataController source;
		readonly List<int> rows;
		public PivotDrillDownDataSource(ListSourceDataController source, List<int> rows) { this.source = source; this.rows = rows; }
		public int RowCount { get { return rows.Count; } }
		public object GetValue(int rowIndex, string fieldName) { return source.GetRowValue(rows[rowIndex], fieldName); }
	}
}
namespace DevExpress.Web.ASPxPivotGrid {
	public class PivotGridField {
		internal PivotGridField(string fieldName, PivotArea area, int areaIndex) { FieldName = fieldName; Area = area; AreaIndex = areaIndex; }
		public string FieldName { get; private set; }
		public string Caption { get; set; }
		public PivotArea Area { get; private set; }
		public int AreaIndex { get; private set; }
		public Type DataType { get; internal set; }
	}
	public class PivotGridFieldCollection : IEnumerable<PivotGridField> {
		readonly List<PivotGridField> fields = new List<PivotGridField>();
		public PivotGridField Add(string fieldName, PivotArea area) {
			PivotGridField field = new PivotGridField(fieldName, area, GetFields(area).Count);
			fields.Add(field);
			return field;
		}
		internal List<PivotGridField> GetFields(PivotArea area) { return fields.FindAll(f => f.Area == area); }
		public int Count { get { return fields.Count; } }
		public IEnumerator<PivotGridField> GetEnumerator() { return fields.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return fields.GetEnumerator(); }
	}
	public class PivotGridOptionsView {
		public PivotGridOptionsView() { ShowColumnHeaders = ShowRowHeaders = ShowDataHeaders = ShowFilterHeaders = true; }
		public bool ShowColumnHeaders { get; set; }
		public bool ShowRowHeaders { get; set; }
		public bool ShowDataHeaders { get; set; }
		public bool ShowFilterHeaders { get; set; }
	}
	public class PivotGridOptionsCustomization {
		public bool AllowCustomizationForm { get; set; }
		public bool AllowPrefilter { get; set; }
	}
	public class PivotCellBaseEventArgs : EventArgs {
		readonly PivotDrillDownDataSource drillDown;
		internal PivotCellBaseEventArgs(PivotGridField dataField, PivotGridField rowField, PivotGridField columnField, PivotGridValueType rowValueType, PivotGridValueType columnValueType, object value, PivotDrillDownDataSource drillDown) {
			DataField = dataField; RowField = rowField; ColumnField = columnField; RowValueType = rowValueType; ColumnValueType = columnValueType;
			this.drillDown = drillDown;
			Value = value;
		}
		public PivotGridField DataField { get; private set; }
		public PivotGridField RowField { get; private set; }
		public PivotGridField ColumnField { get; private set; }
		public PivotGridValueType RowValueType { get; private set; }
		public PivotGridValueType ColumnValueType { get; private set; }
		public object Value { get; set; }
		public PivotDrillDownDataSource CreateDrillDownDataSource() { return drillDown; }
	}
	public class PivotCellValueEventArgs : PivotCellBaseEventArgs {
		internal PivotCellValueEventArgs(PivotGridField dataField, PivotGridField rowField, PivotGridField columnField, PivotGridValueType rowValueType, PivotGridValueType columnValueType, object value, PivotDrillDownDataSource drillDown)
			: base(dataField, rowField, columnField, rowValueType, columnValueType, value, drillDown) { }
	}
	public class PivotCellDisplayTextEventArgs : PivotCellBaseEventArgs {
		internal PivotCellDisplayTextEventArgs(PivotCellBaseEventArgs cell)
			: base(cell.DataField, cell.RowField, cell.ColumnField, cell.RowValueType, cell.ColumnValueType, cell.Value, cell.CreateDrillDownDataSource()) {
			DisplayText = Convert.ToString(cell.Value);
		}
		public string DisplayText { get; set; }
	}
	public delegate void PivotCellValueEventHandler(object sender, PivotCellValueEventArgs e);
	public delegate void PivotCellDisplayTextEventHandler(object sender, PivotCellDisplayTextEventArgs e);

	public class ASPxPivotGrid : ASPxDataWebControl {
		readonly PivotGridFieldCollection fields = new PivotGridFieldCollection();
		public ASPxPivotGrid() {
			OptionsView = new PivotGridOptionsView();
			OptionsCustomization = new PivotGridOptionsCustomization();
		}
		public PivotGridFieldCollection Fields { get { return fields; } }
		/// <summary>
		/// OptionsView and OptionsCustomization are only stored: this stub renders no field
		/// headers, filter area or customization form, which the library grid shows by default.
		/// </summary>
		public PivotGridOptionsView OptionsView { get; private set; }
		public PivotGridOptionsCustomization OptionsCustomization { get; private set; }
		public bool EnableRowsCache { get; set; }
		public event PivotCellValueEventHandler CustomCellValue;
		public event PivotCellDisplayTextEventHandler CustomCellDisplayText;
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Table; } }

		class AxisItem {
			public object[] Values;
			public PivotGridValueType Type;
			public PivotGridField Field;
		}
		// The distinct value combinations of the axis fields in the order met, then the grand total.
		List<AxisItem> GetAxis(ListSourceDataController source, List<PivotGridField> axis) {
			List<AxisItem> items = new List<AxisItem>();
			if(axis.Count > 0) {
				for(int row = 0; row < source.ListSourceRowCount; row++) {
					object[] values = new object[axis.Count];
					for(int i = 0; i < axis.Count; i++) values[i] = source.GetRowValue(row, axis[i].FieldName);
					// Combinations keep the order in which they first appear in the data source,
					// unlike the library, which sorts field values ascending by default. Only full
					// combinations of every axis field plus one grand total are produced, with no
					// subtotal rows or columns per outer field as the library adds.
					if(!items.Exists(item => SameValues(item.Values, values)))
						items.Add(new AxisItem { Values = values, Type = PivotGridValueType.Value, Field = axis[axis.Count - 1] });
				}
			}
			items.Add(new AxisItem { Values = new object[0], Type = PivotGridValueType.GrandTotal });
			return items;
		}
		static bool SameValues(object[] a, object[] b) {
			for(int i = 0; i < a.Length; i++)
				if(!object.Equals(a[i], b[i])) return false;
			return true;
		}
		static bool RowMatches(ListSourceDataController source, int row, List<PivotGridField> axis, AxisItem item) {
			for(int i = 0; i < item.Values.Length; i++)
				if(!object.Equals(source.GetRowValue(row, axis[i].FieldName), item.Values[i])) return false;
			return true;
		}
		// Cell texts by row item, column item and data field; null without a data source.
		internal List<string[]> ComputeCells(out List<string> header) {
			header = new List<string>();
			List<string[]> result = new List<string[]>();
			IList list = DataSource as IList;
			if(list == null) return null;
			ListSourceDataController source = new ListSourceDataController();
			source.ListSource = list;
			List<PivotGridField> rowFields = fields.GetFields(PivotArea.RowArea), columnFields = fields.GetFields(PivotArea.ColumnArea), dataFields = fields.GetFields(PivotArea.DataArea);
			foreach(PivotGridField field in fields) {
				DataColumnInfo column = source.Columns[field.FieldName];
				if(column != null) field.DataType = column.GetDataType();
			}
			List<AxisItem> rows = GetAxis(source, rowFields), columns = GetAxis(source, columnFields);
			header.Add(string.Empty);
			foreach(AxisItem column in columns)
				foreach(PivotGridField dataField in dataFields)
					header.Add((column.Type == PivotGridValueType.GrandTotal ? "Grand Total" : string.Join(" | ", Array.ConvertAll(column.Values, v => Convert.ToString(v)))) + (dataFields.Count > 1 ? " - " + (dataField.Caption ?? dataField.FieldName) : string.Empty));
			foreach(AxisItem rowItem in rows) {
				List<string> cells = new List<string>();
				cells.Add(rowItem.Type == PivotGridValueType.GrandTotal ? "Grand Total" : string.Join(" | ", Array.ConvertAll(rowItem.Values, v => Convert.ToString(v))));
				foreach(AxisItem columnItem in columns) {
					List<int> cellRows = new List<int>();
					for(int row = 0; row < source.ListSourceRowCount; row++)
						if(RowMatches(source, row, rowFields, rowItem) && RowMatches(source, row, columnFields, columnItem)) cellRows.Add(row);
					foreach(PivotGridField dataField in dataFields) {
						object value = Sum(source, cellRows, dataField.FieldName);
						PivotCellValueEventArgs valueArgs = new PivotCellValueEventArgs(dataField, rowItem.Field, columnItem.Field, rowItem.Type, columnItem.Type, value, new PivotDrillDownDataSource(source, cellRows));
						if(CustomCellValue != null) CustomCellValue(this, valueArgs);
						PivotCellDisplayTextEventArgs textArgs = new PivotCellDisplayTextEventArgs(valueArgs);
						if(CustomCellDisplayText != null) CustomCellDisplayText(this, textArgs);
						cells.Add(textArgs.DisplayText);
					}
				}
				result.Add(cells.ToArray());
			}
			return result;
		}
		static object Sum(ListSourceDataController source, List<int> rows, string fieldName) {
			decimal sum = 0;
			bool any = false;
			foreach(int row in rows) {
				object value = source.GetRowValue(row, fieldName);
				if(value == null) continue;
				sum += Convert.ToDecimal(value);
				any = true;
			}
			return any ? (object)sum : null;
		}
		protected override void RenderContents(HtmlTextWriter writer) {
			List<string> header;
			List<string[]> cells = ComputeCells(out header);
			if(cells == null) return;
			writer.RenderBeginTag(HtmlTextWriterTag.Tr);
			foreach(string text in header) {
				writer.RenderBeginTag(HtmlTextWriterTag.Th);
				writer.Write(HttpUtility.HtmlEncode(text));
				writer.RenderEndTag();
			}
			writer.RenderEndTag();
			foreach(string[] row in cells) {
				writer.RenderBeginTag(HtmlTextWriterTag.Tr);
				for(int i = 0; i < row.Length; i++) {
					writer.RenderBeginTag(i == 0 ? HtmlTextWriterTag.Th : HtmlTextWriterTag.Td);
					writer.Write(HttpUtility.HtmlEncode(row[i]));
					writer.RenderEndTag();
				}
				writer.RenderEndTag();
			}
		}
		// Outside its own callbacks the grid answers with its markup.
		protected override object GetCallbackResult() {
			using(StringWriter text = new StringWriter()) {
				RenderControl(new HtmlTextWriter(text));
				return text.ToString();
			}
		}
	}
}
