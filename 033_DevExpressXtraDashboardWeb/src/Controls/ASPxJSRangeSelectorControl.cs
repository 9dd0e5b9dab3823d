/*
 * Renders a client "dxRangeSelector" widget and keeps its selected range in step between server
 * and browser. InitProperties copies scale settings, selected range, chart data and series into
 * dotted JSValues keys. FillChartDataSourceAndSeries fills any unset scale bound from the loaded
 * rows. The selected range makes a round trip through one hidden field: RegisterHiddenFields
 * writes it as a JSON array [start, end], the generated client handler rewrites that field
 * whenever the range changes, and LoadPostData parses it back into SelectedRange on the next
 * postback.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Data;
using DevExpress.DashboardCommon;
using System;
using DevExpress.Utils;
using System.Web.UI;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Native;
using System.Collections.Specialized;
using System.Collections;
using System.Text;
using DevExpress.Web.ASPxClasses;

namespace DevExpress.XtraDashboard.Web.Controls {
    /// <summary>
    /// Holds two PropertiesBase children, SettingsScale and SelectedRange, both created with this
    /// control as owner so their setters can report changes to it.
    /// </summary>
    [ToolboxItem(false)]
    public class ASPxJSRangeSelectorControl : ASPxJSChartBaseControl, IRequiresLoadPostDataControl {
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [AutoFormatEnable]
        [Category("Data")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public ASPxJSRangeSelectorSelectedRange SelectedRange { get { return selectedRange; } }
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Category("Settings")]
        public ASPxJSRangeSelectorScaleSettings SettingsScale { get { return settingsScale; } }
        /// <summary>
        /// Area is the default; InitProperties emits a series type only when this differs from
        /// Area.
        /// </summary>
        [DefaultValue(JSChartSeriesType.Area)]
        public JSChartSeriesType ChartSeriesType {
            get { return (JSChartSeriesType)GetEnumProperty("ChartSeriesType", JSChartSeriesType.Area); }
            set { SetEnumProperty("ChartSeriesType", JSChartSeriesType.Area, value); }
        }
        ASPxJSRangeSelectorScaleSettings settingsScale;
        ASPxJSRangeSelectorSelectedRange selectedRange;

        public ASPxJSRangeSelectorControl() {
            this.settingsScale = new ASPxJSRangeSelectorScaleSettings(this);
            this.selectedRange = new ASPxJSRangeSelectorSelectedRange(this);
        }
        protected override string GetJSClassName() { return "dxRangeSelector"; }
        protected override IStateManager[] GetStateManagedObjects() {
            // SettingsScale is appended to the base list of state-managed objects so its view
            // state is handled with the control's own.
            return new List<IStateManager>(base.GetStateManagedObjects()) { SettingsScale }.ToArray();
        }
        /// <summary>
        /// This name is shared by RegisterHiddenFields, LoadPostData and the client script from
        /// GetSelectedRangeChangedBody, so an override changes all three together.
        /// </summary>
        protected virtual string GetHiddenFieldRangeName() {
            return ClientID + "_DXRV";
        }
        protected override void RegisterHiddenFields() {
            base.RegisterHiddenFields();
            // The array always has two slots, start then end, and holds null for a bound that is
            // not set; LoadPostData expects exactly this shape.
            List<object> jsonValuse = new List<object>();
            jsonValuse.Add(SelectedRange.StartValue);
            jsonValuse.Add(SelectedRange.EndValue);
            RegisterHiddenField(GetHiddenFieldRangeName(), HtmlConvertor.ToJSON(jsonValuse));
        }
        protected override bool LoadPostData(NameValueCollection postCollection) {
            string selectedRangeJSON = postCollection[GetHiddenFieldRangeName()];
            // A missing or empty field leaves SelectedRange untouched. So does JSON that is not a
            // list or whose length is not exactly two, for example "[5]".
            if(!string.IsNullOrEmpty(selectedRangeJSON)) {
                IList selectedRange = HtmlConvertor.FromJSON(selectedRangeJSON) as IList;
                if(selectedRange != null && selectedRange.Count == 2) {
                    SelectedRange.StartValue = selectedRange[0];
                    SelectedRange.EndValue = selectedRange[1];
                }
            }
            // The base implementation runs after the range has been applied and supplies the
            // return value.
            return base.LoadPostData(postCollection);
        }
        protected override void InitProperties(JSValues values) {
            // Margins and the scale marker are fixed here; the scale settings do not expose them.
            values["margin.top"] = 0;
            values["margin.bottom"] = 0;
            values["scale.marker.visible"] = false;
            if(SettingsScale.StartValue != null)
                values["scale.startValue"] = SettingsScale.StartValue;
            if(SettingsScale.EndValue != null)
                values["scale.endValue"] = SettingsScale.EndValue;
            // Zero means no interval, and the setter rejects negatives, so only a positive value
            // reaches the client.
            if(SettingsScale.NumericDivisionValue > 0)
                values["scale.majorTickInterval"] = SettingsScale.NumericDivisionValue;
            if(SelectedRange.StartValue != null)
                values["selectedRange.startValue"] = SelectedRange.StartValue;
            if(SelectedRange.EndValue != null)
                values["selectedRange.endValue"] = SelectedRange.EndValue;
            if(ChartDataSource != null) {
                values["dataSource"] = ChartDataSource;
                // The enum name is lowercased for the client, so Bar becomes "bar".
                if(JSChartSeriesType.Area != ChartSeriesType)
                    values["chart.commonSeriesSettings.type"] = ChartSeriesType.ToString().ToLower();
                values["chart.series"] = Series;
            }
            // The handler text is wrapped in JSONScriptValue rather than stored as a plain string.
            values["selectedRangeChanged"] = new JSONScriptValue(GetSelectedRangeChanged());
        }
        protected override void FillChartDataSourceAndSeries(ListSourceDataController listSource) {
            base.FillChartDataSourceAndSeries(listSource);
            // Runs only when at least one scale bound is unset, and only the missing bound is
            // filled, so a bound the user set is kept. With no rows both stay null.
            if(SettingsScale.StartValue == null || SettingsScale.EndValue == null) {
                if(listSource.ListSourceRowCount != 0) {
                    // For a qualitative argument the bounds are row indices, so 5 rows give 0 and
                    // 4. Otherwise the argument column is scanned for its smallest and largest
                    // values.
                    MinMaxValues minMax = this.IsQualitativeArgument(listSource) ?
                    new MinMaxValues(0, listSource.ListSourceRowCount - 1) : GetStartEndValuesFromDataSource(listSource, listSource.Columns[ArgumentDataMember]);
                    if(SettingsScale.StartValue == null)
                        SettingsScale.StartValue = minMax.MinValue;
                    if(SettingsScale.EndValue == null)
                        SettingsScale.EndValue = minMax.MaxValue;
                }
            }
        }
        protected string GetSelectedRangeChanged() {
            // While the client global jsDXControlInit is truthy the handler returns at once, so
            // range changes raised during that period do not rewrite the hidden field.
            return "function (e) { if(jsDXControlInit) return; " + GetSelectedRangeChangedBody() + "}";
        }
        protected string GetSelectedRangeChangedBody() {
            StringBuilder sb = new StringBuilder();
            GetSelectedRangeChangedBody(sb);
            return sb.ToString();
        }
        /// <summary>
        /// Writes [e.startValue, e.endValue] into the hidden field in the same two-slot form that
        /// LoadPostData parses. If the element is not found, nothing is written.
        /// </summary>
        protected virtual void GetSelectedRangeChangedBody(StringBuilder sb) {
            sb.AppendLine("var data = [e.startValue, e.endValue];");
            sb.AppendLine(string.Format("var rsi = document.getElementById('{0}');", GetHiddenFieldRangeName()));
            sb.AppendLine("if(rsi) { rsi.value = _aspxToJson(data); }");
        }
        /// <summary>
        /// Null and DBNull cells are skipped. The remaining values are ordered with
        /// Comparer.Default, so they must be comparable with one another. For 5, null, 2, 9 the
        /// result is min 2 and max 9; when every cell is empty, both are null.
        /// </summary>
        protected virtual MinMaxValues GetStartEndValuesFromDataSource(ListSourceDataController listSource, DataColumnInfo argumentColumn) {
            object minValue = null;
            object maxValue = null;
            for(int i = 0; i < listSource.ListSourceRowCount; i++) {
                object rowValue = listSource.GetRowValue(i, argumentColumn);
                if(rowValue != null && rowValue != DBNull.Value) {
                    if(minValue == null || Comparer.Default.Compare(minValue, rowValue) > 0) minValue = rowValue;
                    if(maxValue == null || Comparer.Default.Compare(maxValue, rowValue) < 0) maxValue = rowValue;
                }
            }
            return new MinMaxValues(minValue, maxValue);
        }
        /// <summary>
        /// Immutable pair holding a minimum and a maximum that may be null.
        /// </summary>
        protected struct MinMaxValues {
            readonly object minValue;
            readonly object maxValue;
            public object MinValue { get { return minValue; } }
            public object MaxValue { get { return maxValue; } }
            public MinMaxValues(object minValue, object maxValue) {
                this.minValue = minValue;
                this.maxValue = maxValue;
            }
        }
    }
}
