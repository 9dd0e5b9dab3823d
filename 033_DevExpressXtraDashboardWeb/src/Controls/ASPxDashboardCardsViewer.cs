/*
 * Renders card dashboard items as a "card" widget on top of the KPI viewer. The base class builds
 * one value set per data row and then calls SetProperties. That method finds the card's settings
 * through an element index read from the row and adds the formatted main value and, for
 * multi-value cards, two sub values.
 */
using System.ComponentModel;
using DevExpress.Data;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web.Data;
using DevExpress.XtraDashboard.Web.Native;
using System.Globalization;
using System.Threading;
using DevExpress.XtraDashboard.Web.Rendering;

namespace DevExpress.XtraDashboard.Web.Controls {
    [ToolboxItem(false)]
    public class ASPxDashboardCardsViewer : ASPxDashboardKpiViewer {
        protected override string WidgetType { get { return "card"; } }
        public ASPxDashboardCardsViewer(IASPxDashboardViewer viewer, CardDashboardItemViewModel viewModel)
            : base(viewer, viewModel) {
        }
        /// <summary>
        /// The base viewer calls this once per row, passing the indicator type already converted to
        /// a client string and the row's is-good flag.
        /// </summary>
        protected override void SetProperties(ListSourceDataController listSource, int recordIndex, JSValues values, string indicatorType, bool isPositive) {
            // All values are formatted with the current thread's culture, so the text depends on
            // the culture of the request.
            CultureInfo currentCulture = Thread.CurrentThread.CurrentCulture;
            CardDashboardItemViewModel viewModel = (CardDashboardItemViewModel)ViewModel;
            // The element id column holds an int index into Cards, so a row with id 2 uses
            // Cards[2]; the unboxing cast needs a boxed int.
            CardViewModel elementViewModel = viewModel.Cards[(int)listSource.GetRowValue(recordIndex, viewModel.ElementIdDataMember)];
            // The main value and both sub values share one indicator type and positive flag; only
            // the text and the default-colour switch differ between them.
            values["mainValue"] = new JSONDelta { type = indicatorType, hasPositiveMeaning = isPositive, text = new JSONDeltaText {
                value = NumericFormatter.CreateInstance(currentCulture, elementViewModel.ValueFormat).Format(listSource.GetRowValue(recordIndex, viewModel.ValueDataMember)),
                useDefaultColor = elementViewModel.IgnoreDeltaColor
            } };
            // Sub values are added only when the row's single-value flag is false; single-value
            // cards send mainValue alone.
            if(!(bool)listSource.GetRowValue(recordIndex, viewModel.SingleValueDataMember)) {
                values["variableValue1"] = new JSONDelta { type = indicatorType, hasPositiveMeaning = isPositive, text = new JSONDeltaText {
                    value = NumericFormatter.CreateInstance(currentCulture, elementViewModel.SubValue1Format).Format(listSource.GetRowValue(recordIndex, viewModel.SubValue1DataMember)),
                    useDefaultColor = elementViewModel.IgnoreSubValue1DeltaColor
                } };
                values["variableValue2"] = new JSONDelta { type = indicatorType, hasPositiveMeaning = isPositive, text = new JSONDeltaText {
                    value = NumericFormatter.CreateInstance(currentCulture, elementViewModel.SubValue2Format).Format(listSource.GetRowValue(recordIndex, viewModel.SubValue2DataMember)),
                    useDefaultColor = elementViewModel.IgnoreSubValue2DeltaColor
                } };
            }
        }
    }
}
