/*
 * Renders a grid dashboard item as a client-side JavaScript grid, feeding it the viewer's server
 * data and adding synthetic fields for delta indicators and bars. InitControl fills deltaColumns
 * and barColumns, which FieldNames, Columns and GetDataItemPropertyValue then read, so it has to
 * run before those members are used. InitControl also loads the item's DashboardServerData,
 * restores the focused row from its selected values, and builds the row-click, cell-render and
 * touch-scroll scripts. The explicit interface members supply callback scripts that keep the
 * client sort order across a callback or clear the focused row, and expose the data lazily.
 */
using DevExpress.Data;
using DevExpress.DashboardCommon.Data;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Data;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.XtraDashboard.Web.Server;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Text;
using System.Threading;

namespace DevExpress.XtraDashboard.Web.Rendering {
	[ToolboxItem(false)]
	public class ASPxDashboardGridView : DevExpress.XtraDashboard.Web.Controls.ASPxJSGridView, IDashboardViewerItemControlCallbackEval, IDashboardViewerItemControlClearMasterFilterEval, IDashboardServerDataOwner {
		/// <summary>
		/// Appends "_Delta" to the corrected field name; InitControl registers delta columns under
		/// this key, and Columns and GetDataItemPropertyValue look them up by it.
		/// </summary>
		static string GetDeltaFieldName(string deltaDataMember) {
			return JSONGridColumn.CorrectFieldName(deltaDataMember) + "_Delta";
		}
		/// <summary>
		/// Maps each synthetic delta field name to the column whose DeltaDataMembers supply its
		/// indicator and good/bad flag.
		/// </summary>
		readonly Dictionary<string, GridColumnViewModel> deltaColumns = new Dictionary<string, GridColumnViewModel>();
		/// <summary>
		/// Holds two entries per bar column: the normalized value member and the zero-position
		/// member.
		/// </summary>
		readonly List<string> barColumns = new List<string>();
		readonly IASPxDashboardViewer viewer;
		readonly GridDashboardItemViewModel viewModel;
		/// <summary>
		/// Set in InitControl, or fetched lazily by IDashboardServerDataOwner.Data when that is
		/// read first.
		/// </summary>
		DashboardServerData data;
		/// <summary>
		/// Column and selection data members are de-duplicated in first-seen order, but delta and
		/// bar names are appended without a check, so a bar member equal to a column member appears
		/// twice.
		/// </summary>
		protected override IList<string> FieldNames {
			get {
				List<string> fieldNames = new List<string>();
				foreach (GridColumnViewModel gridColumnViewModel in viewModel.Columns) {
					string dataMember = gridColumnViewModel.DataMember;
					if (!fieldNames.Contains(dataMember))
						fieldNames.Add(dataMember);
				}
				if (viewModel.SelectionDataMembers != null) {
					foreach (string dataMember in viewModel.SelectionDataMembers) {
						if (!fieldNames.Contains(dataMember))
							fieldNames.Add(dataMember);
					}
				}
				fieldNames.AddRange(deltaColumns.Keys);
				fieldNames.AddRange(barColumns);
				return fieldNames;
			}
		}
		protected override IEnumerable<JSONGridColumn> Columns {
			get {
				foreach (GridColumnViewModel column in viewModel.Columns) {
					JSValues tag = new JSValues();
					string dataMember = JSONGridColumn.CorrectFieldName(column.DataMember);
					string deltaFieldName = GetDeltaFieldName(dataMember);
					// The tag gets deltaFieldName only when InitControl registered a delta field
					// for this column; the cell-render script tests for it.
					if (deltaColumns.ContainsKey(deltaFieldName))
						tag["deltaFieldName"] = deltaFieldName;
					GridBarViewModel barViewModel = column.BarViewModel;
					if (barViewModel != null) {
						tag["bar.valueField"] = barViewModel.NormalizedValueDataMember;
						tag["bar.zeroField"] = barViewModel.ZeroPositionDataMember;
					}
					GridTextAlignment headerAlignment = GridTextAlignment.Left;
					// Numeric values are right-aligned and everything else left; headers are
					// always left-aligned.
					GridTextAlignment alignment = column.Format.DataType == ValueDataType.Numeric ? GridTextAlignment.Right : GridTextAlignment.Left;
					yield return new JSONGridColumn(dataMember, column.Caption, DashboardFormatToJSFormat.ToJS(column.Format), headerAlignment, alignment, tag);
				}
			}
		}
		public ASPxDashboardGridView(IASPxDashboardViewer viewer, GridDashboardItemViewModel viewModel) {
			this.viewer = viewer;
			this.viewModel = viewModel;
			this.UseClientCulture = true;
		}
		protected override void InitControl() {
			base.InitControl();
			ShowBorderLines = false;
			foreach (GridColumnViewModel column in viewModel.Columns) {
				GridBarViewModel barViewModel = column.BarViewModel;
				if (barViewModel != null) {
					barColumns.Add(barViewModel.NormalizedValueDataMember);
					barColumns.Add(barViewModel.ZeroPositionDataMember);
				}
				DeltaDataMembersViewModel deltaDataMembers = column.DeltaDataMembers;
				if(deltaDataMembers != null) {
					deltaColumns[GetDeltaFieldName(column.DataMember)] = column;
				}
			}
			string[] selectionDataMembers = viewModel.SelectionDataMembers;
			data = viewer.GetDashboardItemData(viewModel.Name);
			if (data != null) {
				DataSource = data.DataSource;
				object[] selectedValues = data.SelectedValues;
				int focusedRowIndex = -1;
				// Focus is restored only when values line up one-to-one with selection members,
				// e.g. [Country, City] with ["US", "NYC"] becomes a dictionary passed to
				// FindRowByValues; any mismatch or empty selection leaves -1, meaning no focused
				// row.
				if (selectionDataMembers != null && selectedValues != null && selectedValues.Length > 0 && selectedValues.Length == selectionDataMembers.Length) {
					int length = selectedValues.Length;
					if (length > 0 && length == selectionDataMembers.Length) {
						Dictionary<string, object> values = new Dictionary<string, object>();
						for (int i = 0; i < length; i++)
							values[selectionDataMembers[i]] = selectedValues[i];
						focusedRowIndex = ListSource.FindRowByValues(values);
					}
				}
				FocusedRowIndex = focusedRowIndex;
			}
			// Clicking a row focuses it only when this item can set a master filter.
			FocusRowOnRowClick = viewModel.CanSetMasterFilter;
			ShowHeaders = viewModel.ShowColumnHeaders;
			string selectionStr = string.Empty;
			// Joins the corrected selection members with ';', e.g. [A, B] gives "A;B". The click
			// script reads those row values and ignores clicks while jsDXControlInit is set.
			if (selectionDataMembers != null) {
				bool first = true;
				foreach (string dataMember in selectionDataMembers) {
					if (first) {
						first = false;
					}
					else {
						selectionStr += ';';
					}
					selectionStr += JSONGridColumn.CorrectFieldName(dataMember);
				}
				if (!string.IsNullOrEmpty(selectionStr)) {
					RowClickEventScript = string.Format("function (dataRow, index) {{ if (jsDXControlInit) return; aspxDBVSelect('{0}', '{1}', {2}, {3}, {4}, this.getRowValue(index, '{5}')); }}",
						ClientID, viewModel.Name, HtmlConvertor.ToJSON(viewModel.CanPerformDrillDown), HtmlConvertor.ToJSON(viewModel.CanSetMasterFilter), HtmlConvertor.ToJSON(viewModel.Context),
						selectionStr);
				}
			}
			// The per-cell render hook is installed only when some column needs delta or bar
			// drawing.
			if (deltaColumns.Count > 0 || barColumns.Count > 0) {
				RenderCellEventScript = "function (td, dataRow, rowIndex, column, value, text) { if (column.tag.deltaFieldName) aspxDBVRenderDelta(td, dataRow[column.tag.deltaFieldName]); if (column.tag.bar) aspxDBVRenderBar(td, text, dataRow[column.tag.bar.valueField], dataRow[column.tag.bar.zeroField]); }";
			}

			// After client rendering, the parent of the grid rows is made touch-scrollable if
			// needed, and the scroller is stored on the viewer's pane for this item.
			StringBuilder renderingCompletedScriptBuilder = new StringBuilder();
			renderingCompletedScriptBuilder.Append("function () { ");
			renderingCompletedScriptBuilder.AppendFormat("var grid = $('#{0} #gridViewRows');", ClientID);
			renderingCompletedScriptBuilder.Append("var parent = grid.parent();"); 
			renderingCompletedScriptBuilder.AppendFormat("var pane = {0}.panes['{1}'];", viewer.ClientInstanceName, viewModel.Name);
			renderingCompletedScriptBuilder.Append("if (parent.length) { pane.touchUIScroller = ASPxClientTouchUI.makeScrollableIfRequired(parent[0]); } }");
			RenderingCompletedScript = renderingCompletedScriptBuilder.ToString();
		}
		/// <summary>
		/// Non-delta fields go to the base. A delta field becomes a JSONDelta built from the row's
		/// indicator type, its is-good flag, and the raw value formatted with the column's numeric
		/// format under the current thread culture. The casts throw if those row values are not an
		/// IndicatorType and a bool.
		/// </summary>
		protected override object GetDataItemPropertyValue(int rowIndex, string fieldName) {
			GridColumnViewModel deltaColumn;
			if (!deltaColumns.TryGetValue(fieldName, out deltaColumn)) {
				return base.GetDataItemPropertyValue(rowIndex, fieldName);
			}
			ListSourceDataController lsc = ListSource;
			DeltaDataMembersViewModel deltaDataMembers = deltaColumn.DeltaDataMembers;
			object rawValue = lsc.GetRowValue(rowIndex, deltaColumn.DataMember);
			return new JSONDelta() {
				type = IndicatorTypeConverter.Convert((IndicatorType)lsc.GetRowValue(rowIndex, deltaDataMembers.IndicatorTypeDataMember)),
				hasPositiveMeaning = (bool)ListSource.GetRowValue(rowIndex, deltaDataMembers.IsGoodDataMember),
				text = new JSONDeltaText() {
					value = NumericFormatter.CreateInstance(Thread.CurrentThread.CurrentCulture, deltaColumn.Format.NumericFormat).Format(rawValue),
					useDefaultColor = deltaColumn.IgnoreDeltaColor
				}
			};
		}
		/// <summary>
		/// Client selection is replayed before the base script runs. Nothing is replayed when the
		/// viewer returned no data in InitControl.
		/// </summary>
		protected override string OnAfterInitializationScript() {
			StringBuilder script = new StringBuilder();
			string[] selectionDataMembers = viewModel.SelectionDataMembers;
			object[] selectedValues = data != null ? data.SelectedValues : null;
			List<JSValues> values = new List<JSValues>();
			// Uses the same alignment rule as InitControl; each member/value pair becomes a
			// {fieldName, value} object.
			if (selectionDataMembers != null && selectedValues != null && selectedValues.Length > 0 && selectedValues.Length == selectionDataMembers.Length) {
				int length = selectedValues.Length;
				if (length > 0 && length == selectionDataMembers.Length) {
					for (int i = 0; i < length; i++) {
						JSValues value = new JSValues();
						value["fieldName"] = JSONGridColumn.CorrectFieldName(selectionDataMembers[i]);
						value["value"] = selectedValues[i];
						values.Add(value);
					}
				}
			}
			if (values.Count > 0)
				script.AppendFormat("aspxDBVGridViewSelectValues({0}, {1});", GetClientJSControl(), HtmlConvertor.ToJSON(values));
			script.Append(base.OnAfterInitializationScript());
			return script.ToString();
		}
		object IDashboardViewerItemControlCallbackEval.GetCallbackEval() {
			string clienControlJS = GetClientJSControl();
			// Saves the client sort string before the callback script runs and restores it
			// afterwards, so the user's sorting survives the callback.
			return "var gridSortedString = " + clienControlJS + ".getSortedString();" + GetCallbackJSScript() + clienControlJS + ".setSortedString(gridSortedString);";
		}
		string IDashboardViewerItemControlClearMasterFilterEval.GetCallbackEval() {
			// Setting the focused index to -1 removes row focus on the client when the master
			// filter is cleared.
			return GetClientJSControl() + ".setFocusedIndex(-1); ";
		}
		DashboardServerData IDashboardServerDataOwner.Data {
			get {
				// Lazy fetch covers reads that happen before InitControl has loaded the data.
				if (data == null)
					data = viewer.GetDashboardItemData(viewModel.Name);
				return data;
			}
		}
	}
}
