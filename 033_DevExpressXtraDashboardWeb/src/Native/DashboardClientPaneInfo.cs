/*
 * Property bag describing one dashboard pane: container, client and title control ids, container
 * type, affected item names by key, and the selected value.
 */
using System.Collections.Generic;

namespace DevExpress.XtraDashboard.Web.Native {
    public class DashboardClientPaneInfo {
        public string ContainerControlID { get; set; }
        public string ClientControlID { get; set; }
        public string TitleControlID { get; set; }
        public IDictionary<string, string[]> AffectedItemNames { get; set; }
        public string ContainerType { get; set; }
        public object SelectedValue { get; set; }
    }
}
