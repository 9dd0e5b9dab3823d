/*
 * Reads toolbar button states and element selection from item view models, treating item kinds
 * that lack a feature as showing no button for it. Data items supply drill-up and
 * clear-master-filter states; card, gauge and pie items supply a content description, which drives
 * both the element selection state and the selected index.
 */
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.XtraDashboard.Web.Native {
    internal static class DashboardItemHelper {
        /// <summary>
        /// Non-data items return ButtonState.None; data items report their own drill-up state.
        /// </summary>
        public static ButtonState GetDrillUpState(DashboardItemViewModel item) {
            DataDashboardItemViewModel dataItem = item as DataDashboardItemViewModel;
            if (dataItem == null) return ButtonState.None;
            return dataItem.DrillUpState;
        }

        public static ButtonState GetMasterFilterState(DashboardItemViewModel item) {
            DataDashboardItemViewModel dataItem = item as DataDashboardItemViewModel;
            if (dataItem == null) return ButtonState.None;
            return dataItem.ClearMasterFilterState;
        }

        /// <summary>
        /// Enabled only when a content description exists and allows element selection; every other
        /// case gives None.
        /// </summary>
        public static ButtonState GetContentSelectionState(DashboardItemViewModel item) {
            ContentDescriptionViewModel contentDescriptionItem = GetContentDescriptionViewModel(item);
            if (contentDescriptionItem == null || !contentDescriptionItem.ElementSelectionEnabled)
                return ButtonState.None;
            return ButtonState.Enabled;
        }

        /// <summary>
        /// Checks card, gauge and pie in turn and returns null for any other item kind.
        /// </summary>
        public static ContentDescriptionViewModel GetContentDescriptionViewModel(DashboardItemViewModel item) {
            CardDashboardItemViewModel card = item as CardDashboardItemViewModel;
            if (card != null) return card.ContentDescription;
            GaugeDashboardItemViewModel gauge = item as GaugeDashboardItemViewModel;
            if (gauge != null) return gauge.ContentDescription;
            PieDashboardItemViewModel pie = item as PieDashboardItemViewModel;
            if (pie != null) return pie.ContentDescription;
            return null;
        }

        /// <summary>
        /// Returns -1 when the item has no content description.
        /// </summary>
        public static int GetSelectedElementIndex(DashboardItemViewModel item) {
            ContentDescriptionViewModel contentDescriptionItem = GetContentDescriptionViewModel(item);
            if (contentDescriptionItem != null) return contentDescriptionItem.SelectedElementIndex;
            return -1;
        }
    }
}
