/*
 * Base class for controls that render a client "dxWidgetsViewer". Subclasses name the widget type.
 * Arrangement, line count, hover and the click script are kept as properties and are copied into
 * "viewer.*" option keys when InitProperties runs.
 */
using System.ComponentModel;
using DevExpress.DashboardCommon;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.Utils;
using System.Web.UI;

namespace DevExpress.XtraDashboard.Web.Controls {
    [ToolboxItem(false)]
    public abstract class ASPxJSWidgetsViewer : ASPxJSControl {
        const bool DefaultHoverEnabled = false;
        /// <summary>
        /// Sent to the client as viewer.widgetType.
        /// </summary>
        protected abstract string WidgetType { get; }
        
        public int ContentLineCount {
            // Defaults to 3 lines; it is sent as viewer.count.
            get { return GetIntProperty("ContentLineCount", 3); }
            set { SetIntProperty("ContentLineCount", 3, value); }
        }
        public string ContentArrangementMode {
            // The string is passed through unchanged as viewer.method. The subclass constructor
            // sets "column", "row" or "auto".
            get { return GetStringProperty("ContentArrangementMode", "auto"); }
            set { SetStringProperty("ContentArrangementMode", "auto", value); }
        }
        public bool HoverEnabled {
            get { return GetBoolProperty("HoverEnabled", DefaultHoverEnabled); }
            set { SetBoolProperty("HoverEnabled", DefaultHoverEnabled, value); }
        }
        public string OnItemClick {
            get { return GetStringProperty("OnItemClick", string.Empty); }
            set { SetStringProperty("OnItemClick", string.Empty, value); }
        }
        protected ASPxJSWidgetsViewer() { }
        protected override string GetJSClassName() {
            return "dxWidgetsViewer";
        }
        protected override void InitProperties(JSValues values) {
            // Base options are set first, so the viewer keys are added on top of them.
            base.InitProperties(values);
            values["viewer.redrawOnResize"] = false;
            values["viewer.widgetType"] = WidgetType;
            values["viewer.method"] = ContentArrangementMode;
            values["viewer.count"] = ContentLineCount;
            // Only true is written, so with the default of false the client falls back to its own
            // default.
            if(HoverEnabled)
                values["viewer.hoverEnabled"] = HoverEnabled;
            string onClick = OnItemClick;
            // An empty script adds no handler, and a non-empty one is stored as a JSONScriptValue.
            if(!string.IsNullOrEmpty(onClick))
                values["viewer.onclick"] = new JSONScriptValue(onClick);
        }
    }
}
