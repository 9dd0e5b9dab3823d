/*
 * Holds the selected start and end of a range selector in view state, raising Changed() on each
 * set; the owning control fills it from post data and sends it to the client.
 */
using DevExpress.Web.ASPxClasses;
using System.Web.UI;

namespace DevExpress.XtraDashboard.Web.Controls {
    public class ASPxJSRangeSelectorSelectedRange : PropertiesBase {
        public ASPxJSRangeSelectorSelectedRange() {}
        public ASPxJSRangeSelectorSelectedRange(IPropertiesOwner owner)
            : base(owner) {}

        public object StartValue {
            get { return GetObjectProperty("StartValue", null); }
            set {
                SetObjectProperty("StartValue", null, value);
                Changed();
            }
        }
        public object EndValue {
            get { return GetObjectProperty("EndValue", null); }
            set {
                SetObjectProperty("EndValue", null, value);
                Changed();
            }
        }
        /// <summary>
        /// True when either bound is set, so a half-open range also counts.
        /// </summary>
        public bool HasValues { get { return StartValue != null || EndValue != null; } }
    }
}
