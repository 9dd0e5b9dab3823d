/*
 * Packs one dashboard item's callback response: its control id, an optional custom result and eval
 * payload taken from the control, the title's rendered markup, and the toolbar result. Affected
 * item names and the selected value are set after construction through their setters.
 */
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Rendering;

namespace DevExpress.XtraDashboard.Web.Native {
    public class DashboardCallbackResultItem {
        private readonly string id;
        private readonly object result;
        private readonly object titleResult;
        private readonly DashboardToolbarCallbackResultItem menuResult;
        private readonly object eval;
        private readonly string itemName;

        public string Id { get { return id; } }
        public object Result { get { return result; } }
        public object TitleResult { get { return titleResult; } }
        public DashboardToolbarCallbackResultItem MenuResult { get { return menuResult; } }
        public object Eval { get { return eval; } }
        public string ItemName { get { return itemName; } }
        public IDictionary<string, string[]> NewAffectedItems { get; set; }
        public object SelectedValue { get; set; }

        /// <summary>
        /// Used when the client id is already known; Result stays null and Eval is the given
        /// string.
        /// </summary>
        public DashboardCallbackResultItem(string itemName, string controlId, Control titleControl, DashboardToolbarCallbackResultItem menuResult, string eval) {
            this.id = controlId;
            // The title is rendered to markup only when a title control is given; otherwise
            // TitleResult stays null.
            if (titleControl != null)
                this.titleResult = RenderUtils.GetControlChildrenRenderResult(titleControl);
            this.menuResult = menuResult;
            this.eval = eval;
            this.itemName = itemName;
        }

        /// <summary>
        /// Takes the id from control.ClientID; Result and Eval are filled only when the control
        /// implements the matching callback interface, and stay null otherwise, so a plain control
        /// yields only the id, title and menu.
        /// </summary>
        public DashboardCallbackResultItem(string itemName, Control control, Control titleControl, DashboardToolbarCallbackResultItem menuResult) {
            this.id = control.ClientID;
            IDashboardViewerItemControlCallbackResult customResult = control as IDashboardViewerItemControlCallbackResult;
            if (customResult != null)
                this.result = customResult.GetCallbackResult();
            if (titleControl != null)
                this.titleResult = RenderUtils.GetControlChildrenRenderResult(titleControl);
            this.menuResult = menuResult;
            IDashboardViewerItemControlCallbackEval customEval = control as IDashboardViewerItemControlCallbackEval;
            if (customEval != null)
                this.eval = customEval.GetCallbackEval();
            this.itemName = itemName;
        }
    }
}
