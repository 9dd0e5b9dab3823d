/*
 * Abstract viewer for KPI-style widgets that turns the item's data rows into a client "dataSource"
 * list. InitProperties wraps the item data in a ListSourceDataController and builds one value set
 * per row. Each set gets a title and subtitle from the row's selection values or its title column,
 * a tag when interaction is possible, and a selection flag. Then SetProperties, supplied by each
 * subclass, adds the widget-specific values using the row's indicator type and is-good flag.
 */
using DevExpress.Data;
using DevExpress.DashboardCommon.Data;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Native;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.ComponentModel;
using System.Threading;
using DevExpress.XtraDashboard.Web.Rendering;

namespace DevExpress.XtraDashboard.Web.Rendering {
    [ToolboxItem(false)]
    public abstract class ASPxDashboardKpiViewer : ASPxDashboardWidgetsViewer {
        readonly KpiDashboardItemViewModel viewModel;
        protected override bool IsItemSelectionEnabled { get { return true; } }
        protected KpiDashboardItemViewModel ViewModel { get { return viewModel; } }
        /// <summary>
        /// The view model is dereferenced in the base call, so it must not be null.
        /// </summary>
        protected ASPxDashboardKpiViewer(IASPxDashboardViewer viewer, KpiDashboardItemViewModel viewModel) : base(viewer, viewModel, viewModel.ContentDescription) {
            this.viewModel = viewModel;
        }
        protected override void InitProperties(JSValues values) {
            base.InitProperties(values);
            List<JSValues> dataSource = new List<JSValues>();
            // The controller is disposed when the loop ends, after all row values have been read
            // into plain value sets.
            using(ListSourceDataController listSource = new ListSourceDataController()) {
                listSource.ListSource = Data.DataSource;
                CultureInfo culture = Thread.CurrentThread.CurrentCulture;
                string titleDataMember = viewModel.TitleDataMember;
                string selectionValuesDataMember = viewModel.SelectionValuesDataMember;
                string selectionValuesFormatDataMember = viewModel.SelectionValuesFormatDataMember;
                DeltaDataMembersViewModel deltaDataMembers = viewModel.DeltaDataMembers;
                string indicatorTypeDataMember = deltaDataMembers.IndicatorTypeDataMember;
                string isGoodDataMember = deltaDataMembers.IsGoodDataMember;
                // recordIndex holds the row count; with zero rows an empty list is still assigned
                // to dataSource.
                for(int recordIndex = listSource.ListSourceRowCount, i = 0; i < recordIndex; i++) {
                    JSValues values1 = new JSValues();
                    string mainTitle = string.Empty;
                    string subTitle = string.Empty;
                    // Null when the column value is not an IList, in which case both titles stay
                    // empty.
                    IList selectionValues = listSource.GetRowValue(i, selectionValuesDataMember) as IList;
                    if(selectionValues != null) {
                        ElementTitleFormatter titleFormatter = new ElementTitleFormatter(culture, selectionValues, listSource.GetRowValue(i, selectionValuesFormatDataMember) as IList<ValueFormatViewModel>);
                        mainTitle = titleFormatter.MainTitle;
                        subTitle = titleFormatter.SubTitle;
                    }
                    // The tag is added only when the item can set a master filter or drill down;
                    // selectionValues may be null here.
                    if(viewModel.CanSetMasterFilter || viewModel.CanPerformDrillDown)
                        values1["tag"] = TagValuesProvider.GetTagValue(selectionValues);
                    // Falls back to the title column when the formatter produced no main title or
                    // no selection values exist.
                    if(string.IsNullOrEmpty(mainTitle)) {
                        mainTitle = (string)listSource.GetRowValue(i, titleDataMember);
                    }
                    values1["title"] = mainTitle;
                    // The subtitle is sent only when it is non-empty.
                    if(!string.IsNullOrEmpty(subTitle))
                        values1["subTitle"] = subTitle;
                    // A row is marked selected only while the clear-master-filter button is
                    // enabled and its selection values equal the item's selected values.
                    if(viewModel.ClearMasterFilterState == ButtonState.Enabled && AreListsEqual(selectionValues, Data.SelectedValues))
                        values1["isSelected"] = true;
                    // The row's indicator type is unboxed as IndicatorType and converted to a
                    // client string, and the is-good value is unboxed as bool. The subclass then
                    // fills in its values before the set is added.
                    SetProperties(listSource, i, values1, IndicatorTypeConverter.Convert((IndicatorType)listSource.GetRowValue(i, indicatorTypeDataMember)), (bool)listSource.GetRowValue(i, isGoodDataMember));
                    dataSource.Add(values1);
                }
            }
            values["dataSource"] = dataSource;
        }
        /// <summary>
        /// Subclasses add their widget values to the given set for the given row and must not
        /// depend on rows beyond recordIndex.
        /// </summary>
        protected abstract void SetProperties(ListSourceDataController listSource, int recordIndex, JSValues values, string indicatorType, bool isPositive);
    }
}
