/*
 * Base class for dashboard items that render as a widgets viewer. The constructor turns the item's
 * content description into an arrangement string and a line count. InitControl loads the item's
 * server data from the viewer and, when the item can be selected, builds a client click script
 * that calls aspxDBVSelect. The interface members supply the callback and clear-selection scripts,
 * and they load the data lazily when it is needed before InitControl has run.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Text;
using System.Web.UI;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.Utils;
using DevExpress.XtraDashboard.Native;
using DevExpress.XtraDashboard.Web.Server;

namespace DevExpress.XtraDashboard.Web.Rendering {
    [ToolboxItem(false)]
    public abstract class ASPxDashboardWidgetsViewer : ASPxJSWidgetsViewer, IDashboardViewerItemControlCallbackEval, IDashboardViewerItemControlClearMasterFilterEval, IDashboardServerDataOwner {
        readonly IASPxDashboardViewer viewer;        
        readonly DataDashboardItemViewModel viewModel;
        DashboardServerData data;
        protected abstract bool IsItemSelectionEnabled { get; }
        protected IASPxDashboardViewer Viewer { get { return viewer; } }
        protected DashboardServerData Data { get { return data; } }
        protected ASPxDashboardWidgetsViewer(IASPxDashboardViewer viewer, DataDashboardItemViewModel viewModel, ContentDescriptionViewModel contentDescriptionViewModel) {
            this.viewer = viewer;
            this.viewModel = viewModel;
            // Columns maps to "column" and Rows to "row"; any other mode maps to "auto".
            switch (contentDescriptionViewModel.ArrangementMode) {
                case DevExpress.DashboardCommon.ContentArrangementMode.Columns:
                    ContentArrangementMode = "column";
                    break;
                case DevExpress.DashboardCommon.ContentArrangementMode.Rows:
                    ContentArrangementMode = "row";
                    break;
                default:
                    ContentArrangementMode = "auto";
                    break;
            }
            ContentLineCount = contentDescriptionViewModel.LineCount;
            UseClientCulture = true;
        }
        protected override void InitControl() {
            base.InitControl();
            // Data is looked up by the view model's Name, the same key that the lazy
            // IDashboardServerDataOwner.Data getter uses.
            data = Viewer.GetDashboardItemData(viewModel.Name);
            // Hover and clicking require selection to be enabled by the subclass and the item to
            // support master filtering or drill-down.
            bool hoverEnabled = IsItemSelectionEnabled && (viewModel.CanSetMasterFilter || viewModel.CanPerformDrillDown);
            HoverEnabled = hoverEnabled;
            if(hoverEnabled) {
                StringBuilder onItemClickHandler = new StringBuilder();
                onItemClickHandler.Append("function(e) { ");
                // With master filtering, the click clears all client selections and selects the
                // clicked item before the server call, so only one item appears selected.
                if(viewModel.CanSetMasterFilter) {
                    onItemClickHandler.Append(GetClientJSControl());
                    onItemClickHandler.Append(".clearSelections(); e.item.select(); ");
                }
                // Sends the client ID, the item name, the two capability flags and the context as
                // JSON, followed by the item's tag. The result is a script such as
                // aspxDBVSelect('id', 'item1', true, false, ctx, e.item.tag).
                onItemClickHandler.AppendFormat("aspxDBVSelect('{0}', '{1}', {2}, {3}, {4}, e.item.tag);", ClientID, viewModel.Name,
                    HtmlConvertor.ToJSON(viewModel.CanPerformDrillDown), HtmlConvertor.ToJSON(viewModel.CanSetMasterFilter), HtmlConvertor.ToJSON(viewModel.Context));
                onItemClickHandler.Append(" }");
                OnItemClick = onItemClickHandler.ToString();
            }
        }
        protected virtual string GetClearSelectionScript() {
            return GetClientJSControl() + ".clearSelections();";
        }
        /// <summary>
        /// Compares element by element with object.Equals. A null list, an empty list or a length
        /// mismatch gives false, so two empty lists are not equal; [1, 2] against [1, 2] gives
        /// true.
        /// </summary>
        protected bool AreListsEqual(IList list1, IList list2) {
            if(list1 != null && list2 != null && list1.Count > 0 && list1.Count == list2.Count) {
                for(int i = 0; i < list1.Count; i++) {
                    if(!object.Equals(list1[i], list2[i]))
                        return false;
                }
                return true;
            }
            return false;
        }
        /// <summary>
        /// Returns GetCallbackJSScript as the item's callback script.
        /// </summary>
        object IDashboardViewerItemControlCallbackEval.GetCallbackEval() {
            return GetCallbackJSScript();
        }
        string IDashboardViewerItemControlClearMasterFilterEval.GetCallbackEval() {
            // Returns the clear-selection script for the clear-master-filter request.
            return GetClearSelectionScript();
        }
        /// <summary>
        /// Loads the data on first access when this getter runs before InitControl has set it.
        /// </summary>
        DashboardServerData IDashboardServerDataOwner.Data {
            get {
                if(data == null)
                    data = Viewer.GetDashboardItemData(viewModel.Name);
                return data;
            }
        }
    }
}
