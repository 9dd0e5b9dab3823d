/*
 * Holds an item's data rows and current selected values; DashboardServerSession.GetServerItemData
 * fills both, leaving SelectedValues null when nothing is selected.
 */
using System.Collections.Generic;

namespace DevExpress.XtraDashboard.Web.Server {
    public class DashboardServerData {
        private System.Collections.IEnumerable dataSource;

        public System.Collections.IEnumerable DataSource {
            get { return dataSource; }
            set { dataSource = value; }
        }
        private object[] selectedValues;

        public object[] SelectedValues {
            get { return selectedValues; }
            set { selectedValues = value; }
        }
    }
}
