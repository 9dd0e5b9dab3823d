/*
 * Adapts grid columns and rows to IJSONCustomObject so that they serialize as plain JSON objects.
 * A JSONGridColumn stores its options as an ordered list of name/value pairs. It adds title,
 * format and tag only when they are set, and stores the alignments as lower-case enum names that
 * the alignment properties parse back. A JSONGridDataItem holds only a grid and a row index and
 * asks the grid for each property.
 */
namespace DevExpress.XtraDashboard.Web.Native {
	using System;
	using System.Collections.Generic;
	using DevExpress.Web.ASPxClasses.Internal;

	public class JSONGridColumn : IJSONCustomObject {
		const GridTextAlignment DefaultHeaderAlignment = GridTextAlignment.Center;
		const GridTextAlignment DefaultAlignment = GridTextAlignment.Left;
		
		/// <summary>
		/// Replaces every hyphen with an underscore, so "a-b-c" becomes "a_b_c". Null and empty
		/// names come back unchanged.
		/// </summary>
		internal static string CorrectFieldName(string fieldName) {
			if(!string.IsNullOrEmpty(fieldName))
				return fieldName.Replace('-', '_');
			return fieldName;
		}

		readonly List<ColumnDescription> columnDescriptions = new List<ColumnDescription>();
		
		public JSONGridColumn(string fieldName, string title, object format, GridTextAlignment headerAlignment, GridTextAlignment alignment, object tag) {
			// The order of the adds sets the property order in the JSON: fieldName, then the
			// optional title, format and tag, then the two alignments.
			columnDescriptions.Add(new ColumnDescription { Name = "fieldName", Value = fieldName });
			if (!string.IsNullOrEmpty(title))
				columnDescriptions.Add(new ColumnDescription { Name = "title", Value = title });
			if (format != null)
				columnDescriptions.Add(new ColumnDescription { Name = "format", Value = format });
			if (tag != null)
				columnDescriptions.Add(new ColumnDescription { Name = "tag", Value = tag });
			// Stored lower-cased, so Center becomes "center".
			columnDescriptions.Add(new ColumnDescription { Name = "headerAlignment", Value = headerAlignment.ToString().ToLower() });
			columnDescriptions.Add(new ColumnDescription { Name = "alignment", Value = alignment.ToString().ToLower() });
		}

		public GridTextAlignment HeaderAlignment {
			get {
				ColumnDescription description = columnDescriptions.Find(delegate(ColumnDescription d) { return d.Name == "headerAlignment"; });
				// Parsing ignores case, so the lower-case stored name maps back to its enum
				// member.
				return description != null ? (GridTextAlignment) Enum.Parse(typeof(GridTextAlignment), description.Value.ToString(), true) : DefaultHeaderAlignment;
			}
			set {
				ColumnDescription description = columnDescriptions.Find(delegate(ColumnDescription d) { return d.Name == "headerAlignment"; });
				if(description == null)
					description = new ColumnDescription { Name = "headerAlignment", Value = DefaultHeaderAlignment };
				description.Value = value.ToString().ToLower();
			}
		}

		public GridTextAlignment Alignment {
			get {
				ColumnDescription description = columnDescriptions.Find(delegate(ColumnDescription d) { return d.Name == "alignment"; });
				return description != null ? (GridTextAlignment) Enum.Parse(typeof(GridTextAlignment), description.Value.ToString(), true) : DefaultAlignment;
			}
			set {
				ColumnDescription description = columnDescriptions.Find(delegate(ColumnDescription d) { return d.Name == "alignment"; });
				if (description == null) {
					description = new ColumnDescription { Name = "alignment", Value = DefaultHeaderAlignment };
					if (value != DefaultAlignment)
						columnDescriptions.Add(description);
				}
				description.Value = value.ToString().ToLower();
			}
		}

		int IJSONCustomObject.PropertiesCount { get { return columnDescriptions.Count; } }
		string IJSONCustomObject.GetPropertyName(int index) { return columnDescriptions[index].Name; }
		object IJSONCustomObject.GetPropertyValue(int index) { return columnDescriptions[index].Value; }

		class ColumnDescription {
			public string Name { get; set; }
			public object Value { get; set; }
		}
	}

	public class JSONGridDataItem : IJSONCustomObject {
		readonly Controls.ASPxJSGridView grid;
		readonly int rowIndex;

		/// <summary>
		/// The count comes from the grid's field-name snapshot, so it holds only after the grid's
		/// OnBeforeGetJsScript has run.
		/// </summary>
		int IJSONCustomObject.PropertiesCount{ get { return grid.DataItemPropertiesCount; } }

		public JSONGridDataItem(Controls.ASPxJSGridView grid, int rowIndex) {
			this.grid = grid;
			this.rowIndex = rowIndex;
		}

		string IJSONCustomObject.GetPropertyName(int index) { return grid.GetDataItemPropertyName(index); }
		object IJSONCustomObject.GetPropertyValue(int index) { return grid.GetDataItemPropertyValue(index, rowIndex); }
	}
}
