using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraDashboard.Web.Server;

namespace DevExpress.XtraDashboard.Web.Internal {
    /// <summary>
    /// Turns the flat layout rectangles into a tree of panes: the items are cut into groups along
    /// lines that cross no item, side by side first (Horizontal), else one above another
    /// (Vertical); each group of more than one item is cut the other way in turn. A pane's Size is
    /// its share of its parent, e.g. items 0..0.25 and 0.25..1 wide give 0.25 and 0.75.
    /// </summary>
    public class DashboardPanesCreator {
        readonly DashboardPaneOrientation orientation;
        readonly IList<DashboardPane> panes;
        public DashboardPaneOrientation Orientation { get { return orientation; } }
        public IList<DashboardPane> Panes { get { return panes; } }
        public DashboardPanesCreator(List<DashboardLayoutItemViewModel> items) {
            orientation = Group(items, DashboardPaneOrientation.Vertical).Count > 1 && Group(items, DashboardPaneOrientation.Horizontal).Count <= 1 ?
                DashboardPaneOrientation.Vertical : DashboardPaneOrientation.Horizontal;
            panes = CreatePanes(items, orientation);
        }
        static IList<DashboardPane> CreatePanes(List<DashboardLayoutItemViewModel> items, DashboardPaneOrientation orientation) {
            List<DashboardPane> result = new List<DashboardPane>();
            List<List<DashboardLayoutItemViewModel>> groups = Split(items, orientation);
            double start = groups.Count == 0 ? 0 : Start(groups[0], orientation);
            double total = groups.Count == 0 ? 0 : End(groups[groups.Count - 1], orientation) - start;
            foreach(List<DashboardLayoutItemViewModel> group in groups) {
                DashboardPane pane = new DashboardPane();
                pane.Size = total > 0 ? (End(group, orientation) - Start(group, orientation)) / total : 1.0 / groups.Count;
                if(group.Count == 1)
                    pane.Name = group[0].Name;
                else {
                    DashboardPaneOrientation inner = orientation == DashboardPaneOrientation.Horizontal ? DashboardPaneOrientation.Vertical : DashboardPaneOrientation.Horizontal;
                    foreach(DashboardPane child in CreatePanes(group, inner))
                        pane.Panes.Add(child);
                }
                result.Add(pane);
            }
            return result;
        }
        static double Start(IEnumerable<DashboardLayoutItemViewModel> items, DashboardPaneOrientation orientation) {
            return items.Min(i => orientation == DashboardPaneOrientation.Horizontal ? i.Left : i.Top);
        }
        static double End(IEnumerable<DashboardLayoutItemViewModel> items, DashboardPaneOrientation orientation) {
            return items.Max(i => orientation == DashboardPaneOrientation.Horizontal ? i.Right : i.Bottom);
        }
        /// <summary>
        /// Groups in order along the direction; items that no free line separates share a group.
        /// Items that can be cut neither way become one group each, in order.
        /// </summary>
        static List<List<DashboardLayoutItemViewModel>> Split(List<DashboardLayoutItemViewModel> items, DashboardPaneOrientation orientation) {
            List<List<DashboardLayoutItemViewModel>> groups = Group(items, orientation);
            if(groups.Count == 1 && items.Count > 1 && Group(items, orientation == DashboardPaneOrientation.Horizontal ? DashboardPaneOrientation.Vertical : DashboardPaneOrientation.Horizontal).Count == 1)
                return groups[0].Select(i => new List<DashboardLayoutItemViewModel> { i }).ToList();
            return groups;
        }
        static List<List<DashboardLayoutItemViewModel>> Group(List<DashboardLayoutItemViewModel> items, DashboardPaneOrientation orientation) {
            const double epsilon = 1e-9;
            List<List<DashboardLayoutItemViewModel>> groups = new List<List<DashboardLayoutItemViewModel>>();
            double end = double.MinValue;
            foreach(DashboardLayoutItemViewModel item in items.OrderBy(i => orientation == DashboardPaneOrientation.Horizontal ? i.Left : i.Top)) {
                double itemStart = orientation == DashboardPaneOrientation.Horizontal ? item.Left : item.Top;
                double itemEnd = orientation == DashboardPaneOrientation.Horizontal ? item.Right : item.Bottom;
                if(groups.Count == 0 || itemStart >= end - epsilon)
                    groups.Add(new List<DashboardLayoutItemViewModel>());
                groups[groups.Count - 1].Add(item);
                end = Math.Max(end, itemEnd);
            }
            return groups;
        }
    }
}
