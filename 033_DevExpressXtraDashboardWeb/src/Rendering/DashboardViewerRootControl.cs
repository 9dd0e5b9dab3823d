/*
 * Builds the control tree that hosts dashboard items, in one of two forms: nested ASPxSplitter
 * panes following the layout DashboardPanesCreator computes, or a flat row of divs. Both implement
 * CreatePanes the same way at the leaves. Each leaf item gets an empty div placeholder, which is
 * passed with the item's name to the onCreatePane callback so the caller fills it. The splitter
 * form also wires a client-side resize script and picks its CSS classes while preparing its
 * hierarchy.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.ASPxSplitter;
using DevExpress.XtraDashboard.Web.Internal;
using DevExpress.XtraDashboard.Web.Server;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.XtraDashboard.Web.Rendering {
    [ToolboxItem(false)]
    public class DashboardViewerRootControl : ASPxSplitter, IDashboardViewerRootControl {
        public DashboardViewerRootControl(bool fullScreenMode) {
            FullscreenMode = fullScreenMode;
            ShowSeparatorImage = false;
            // new Unit(10) is 10 pixels between panes.
            SeparatorSize = new Unit(10);
        }
        public void CreatePanes(IList<DashboardLayoutItemViewModel> items, OnCreateDashboardPane onCreatePane) {
            DashboardPanesCreator creator = new DashboardPanesCreator(new List<DashboardLayoutItemViewModel>(items));
            // The creator's orientation sets the direction of the root splitter.
            Orientation = creator.Orientation == Internal.DashboardPaneOrientation.Horizontal ? Orientation.Horizontal : Orientation.Vertical;
            CreatePanes(Panes, creator.Panes, onCreatePane);
        }
        protected override void PrepareControlHierarchy() {
            // On each client pane resize, calls aspxDBVControlResize with the pane and the id
            // ClientID + "_dashboardItem_" + pane name. For example, ClientID "viewer" and pane
            // "chart1" give "viewer_dashboardItem_chart1".
            ClientSideEvents.PaneResized = string.Format("function(s, e) {{ aspxDBVControlResize(e.pane, '{0}_{1}' + e.pane.name); }}", 
                ClientID, "dashboardItem_");
            if(FullscreenMode)
                CssClass = "dxdbRootFullScreenMode dxdbRoot";
            else
                CssClass = "dxdbRoot";
            base.PrepareControlHierarchy();
        }
        void CreatePanes(SplitterPaneCollection panes, IList<DashboardPane> dashboardPanes, OnCreateDashboardPane onCreatePane) {
            double totalSize = 0;
            // In design mode the sizes are normalized by their sum, so sizes 1 and 3 give 25% and
            // 75%.
            if (DesignMode) {
                foreach (DashboardPane item in dashboardPanes)
                    totalSize += item.Size;                
            }
            foreach (DashboardPane dashboardPane in dashboardPanes) {
                SplitterPane pane = new SplitterPane(dashboardPane.Name);
                // Zero padding on all four sides, so a pane's content starts at its edges.
                pane.PaneStyle.Paddings.PaddingTop = new Unit(0);
                pane.PaneStyle.Paddings.PaddingBottom = new Unit(0);
                pane.PaneStyle.Paddings.PaddingLeft = new Unit(0);
                pane.PaneStyle.Paddings.PaddingRight = new Unit(0);
                if (DesignMode)
                    pane.Size = new Unit(dashboardPane.Size * 100 / totalSize, UnitType.Percentage);
                else
                    pane.Size = new Unit(dashboardPane.Size * 100, UnitType.Percentage);
                panes.Add(pane);
                // A pane with children is filled recursively with nested panes; only leaves get a
                // placeholder and a callback.
                if (dashboardPane.Panes.Count > 0)
                    CreatePanes(pane.Panes, dashboardPane.Panes, onCreatePane);
                else {
                    SplitterContentControl content = new SplitterContentControl();
                    pane.ContentCollection.Add(content);
                    WebControl placeholder = new WebControl(HtmlTextWriterTag.Div);
                    content.Controls.Add(placeholder);
                    onCreatePane(dashboardPane.Name, placeholder);
                }
            }    
        }
    }
    [ToolboxItem(false)]
    public class DashboardViewerCallbackRootControl : WebControl, IDashboardViewerRootControl, INamingContainer {
        public DashboardViewerCallbackRootControl() {
        }
        /// <summary>
        /// No splitter, sizes or orientation here: one div per item, in list order, each passed
        /// with the item's name to onCreatePane.
        /// </summary>
        public void CreatePanes(IList<DashboardLayoutItemViewModel> items, OnCreateDashboardPane onCreatePane) {
            foreach(DashboardLayoutItemViewModel item in items) {
                WebControl placeholder = new WebControl(HtmlTextWriterTag.Div);
                Controls.Add(placeholder);
                onCreatePane(item.Name, placeholder);
            }
        }
    }
}
