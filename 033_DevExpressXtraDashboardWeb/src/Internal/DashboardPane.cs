/*
 * Holds a named, sized layout pane and its child panes, forming a tree.
 */
using System.Collections.Generic;

namespace DevExpress.XtraDashboard.Web.Internal {
    public class DashboardPane {
        public string Name { get; set; }
        public double Size { get; set; }
        /// <summary>
        /// Created with each instance and never replaced, so Panes is never null.
        /// </summary>
        IList<DashboardPane> panes = new List<DashboardPane>();
        public IList<DashboardPane> Panes { get { return panes; } }
    }
}
