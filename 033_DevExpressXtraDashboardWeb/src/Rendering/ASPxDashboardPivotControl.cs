/*
 * Hosts an ASPxPivotGrid for a pivot dashboard item. The constructor sets the thread culture from
 * the request's first browser language, configures the grid, adds fields from the view model's
 * columns, rows and values, and assigns the viewer's data for the item. OnLoad binds the grid and
 * CreateControlHierarchy adds it as the only child. Two grid events then adjust cells: total cells
 * get precomputed values looked up by a property name built from the measure and the row and
 * column levels, and every data cell's text is formatted with the view model's value format.
 * Callback results are delegated to the grid.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxPivotGrid;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.XtraPivotGrid;
using DevExpress.DashboardCommon.Native;
using System.Web.UI;
using System.Globalization;
using System.Threading;
using System.Web;
using System.Web.UI.WebControls;
using DevExpress.XtraDashboard.Web.Server;
using DevExpress.Web;

namespace DevExpress.XtraDashboard.Web.Rendering {
	[ToolboxItem(false)]
	public class ASPxDashboardPivotControl : ASPxWebControl, IDashboardViewerItemControlCallbackResult {		
		readonly PivotDashboardItemViewModel viewModel;
		readonly IASPxDashboardViewer viewer;
		/// <summary>
		/// Created in the constructor, so it is fully configured before the page lifecycle reaches
		/// OnLoad or CreateControlHierarchy.
		/// </summary>
		ASPxPivotGrid pivotGrid;
		protected PivotDashboardItemViewModel ViewModel {
			get { return viewModel; }
		}
		protected IASPxDashboardViewer Viewer {
			get { return viewer; }
		}
		public ASPxDashboardPivotControl(IASPxDashboardViewer viewer, PivotDashboardItemViewModel item) {
			viewModel = item;
			this.viewer = viewer;
			HttpContext context = HttpContext.Current;
			if(context != null) {
				string[] userLanguages = context.Request.UserLanguages;
				if (userLanguages != null) {
					try {
						// Only the first language is used; for a list like "fr-FR, en-US" the
						// culture becomes fr-FR. A tag that CultureInfo rejects leaves the culture
						// unchanged. Later formatting in OnCustomCellDisplayText reads this
						// culture.
						Thread.CurrentThread.CurrentCulture = new CultureInfo(userLanguages[0]);
					} catch {
					}
				}
			}
			pivotGrid = new ASPxPivotGrid();
			SetupProperties(pivotGrid);
			CreateColumns(pivotGrid);
			SetDataSource(pivotGrid);
		}
		protected override void OnLoad(EventArgs e) {
			base.OnLoad(e);
			// The grid is bound at load time, after the data source was assigned in the
			// constructor.
			pivotGrid.DataBind();
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			this.Controls.Add(pivotGrid);
		}
		protected override string GetClientObjectClassName() {
			return "ASPxClientDashboardPivotControl";
		}
		protected override bool HasClientInitialization() {
			return true;
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The wrapping div scrolls its content and fills the available width.
			Style[HtmlTextWriterStyle.Overflow] = "auto";
			Style[HtmlTextWriterStyle.Width] = "100%";
			Style[HtmlTextWriterStyle.Display] = "block";
			Style["float"] = "left";
		}
		protected virtual void SetupProperties(ASPxPivotGrid pivotGrid) {
			pivotGrid.ID = "pgc";
			// With row caching and view state off, the grid depends on rebinding at each load.
			pivotGrid.EnableRowsCache = false;
			pivotGrid.EnableViewState = false;
			pivotGrid.OptionsView.ShowColumnHeaders = false;
			pivotGrid.OptionsView.ShowRowHeaders = false;
			pivotGrid.OptionsView.ShowDataHeaders = false;
			pivotGrid.OptionsView.ShowFilterHeaders = false;
			pivotGrid.OptionsCustomization.AllowCustomizationForm = false;
			pivotGrid.OptionsCustomization.AllowPrefilter = false;
			pivotGrid.Width = Unit.Percentage(100);
			pivotGrid.CustomCellValue += OnCustomCellValue;
			pivotGrid.CustomCellDisplayText += OnCustomCellDisplayText;
		}
		void OnCustomCellValue(object sender, PivotCellValueEventArgs e) {
			if(e.DataField != null) {
				// Only cells where the row or column is a total or grand total are replaced; inner
				// value cells keep the grid's own aggregate.
				if(e.RowValueType != PivotGridValueType.Value || e.ColumnValueType != PivotGridValueType.Value) {
					int rowLevel = GetLevel(e.RowValueType, e.RowField);
					int columnLevel = GetLevel(e.ColumnValueType, e.ColumnField);
					string memberName = e.DataField.FieldName;
					// For measure "Sales" in a column grand total (level -1) and a row field at
					// AreaIndex 0, the arguments are ("Sales", -1, 0).
					string propertyName = string.Format(PivotMeasureTotalValuesPropertyDescriptor.PropertyNameFormatString, memberName, columnLevel, rowLevel);
					PivotDrillDownDataSource dataSource = e.CreateDrillDownDataSource();
					if(dataSource != null) {
						// Reads row 0 of the drill-down source; when none is created, the grid's
						// value stays.
						e.Value = dataSource.GetValue(0, propertyName);
					}
				}
			}
		}
		void OnCustomCellDisplayText(object sender, PivotCellDisplayTextEventArgs e) {
			PivotGridField dataField = e.DataField;
			if(dataField != null) {
				// The data field's AreaIndex indexes viewModel.Values, which matches because
				// CreateColumns adds the data fields in Values order.
				ValueFormatViewModel format = viewModel.Values[dataField.AreaIndex].Format;
				FormatterBase formatter;
				// DateTime fields use the date-time format; all other types use the numeric
				// format.
				if(dataField.DataType == typeof(DateTime))
					formatter = DateTimeFormatter.CreateInstance(System.Threading.Thread.CurrentThread.CurrentCulture, format.DateTimeFormat);
				else
					formatter = NumericFormatter.CreateInstance(System.Threading.Thread.CurrentThread.CurrentCulture, format.NumericFormat);
				e.DisplayText = formatter.Format(e.Value);
			}
		}
		int GetLevel(PivotGridValueType valueType, PivotGridField field) {
			if (valueType == PivotGridValueType.GrandTotal) 
				return -1;
			return field.AreaIndex;
		}
		protected override bool LoadPostData(NameValueCollection postCollection) {
			// During a viewer callback, base post-data loading is skipped and true is reported.
			if (Viewer.IsViewerCallback)
				return true;
			return base.LoadPostData(postCollection);
		}
		protected virtual void CreateColumns(ASPxPivotGrid pivotGrid) {
			if(ViewModel != null) {
				// Columns, then rows, then values; the order of Values determines the data fields'
				// AreaIndex.
				AddFields(pivotGrid, ViewModel.Columns, PivotArea.ColumnArea);
				AddFields(pivotGrid, ViewModel.Rows, PivotArea.RowArea);
				AddFields(pivotGrid, ViewModel.Values, PivotArea.DataArea);
			}
		}
		protected virtual void AddFields(ASPxPivotGrid pivotGrid, IList<PivotColumnViewModel> fields, PivotArea area) {
			if(fields != null) {
				foreach(PivotColumnViewModel field in fields)
					pivotGrid.Fields.Add(field.DataMember, area).Caption = field.Caption;
			}
		}
		protected virtual void SetDataSource(ASPxPivotGrid pivotGrid) {
			DashboardServerData data = Viewer.GetDashboardItemData(ViewModel.Name);
			// When the viewer has no data for the item, the grid is left without a data source.
			if (data != null)
				pivotGrid.DataSource = data.DataSource;
		}
		object IDashboardViewerItemControlCallbackResult.GetCallbackResult() {
			ICallbackEventHandler handler = pivotGrid;
			return handler == null ? String.Empty : handler.GetCallbackResult();
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override bool HasRootTag() {
			return true;
		}
	}
}
