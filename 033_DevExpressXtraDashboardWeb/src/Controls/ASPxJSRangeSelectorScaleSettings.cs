/*
 * Stores the range selector's scale options in view state through PropertiesBase helpers; each
 * setter writes its value and then calls Changed() so the owner is told. StartValue and EndValue
 * default to null, the division and range integers default to 0, and DateDivisionValue defaults to
 * Day. The owning control reads StartValue, EndValue and NumericDivisionValue when it builds
 * client options, and it may set StartValue and EndValue itself from the data source.
 */
using System;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Native;
using System.Web.UI;


namespace DevExpress.XtraDashboard.Web.Controls {
    public class ASPxJSRangeSelectorScaleSettings : PropertiesBase {
        public ASPxJSRangeSelectorScaleSettings() {}
        /// <summary>
        /// Passing the owning control as owner connects Changed() to it.
        /// </summary>
        public ASPxJSRangeSelectorScaleSettings(IPropertiesOwner owner) : base(owner) { }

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
        /// A negative value is ignored and the stored value stays as it was. The default of 0 means
        /// no major tick interval is sent to the client.
        /// </summary>
        public int NumericDivisionValue {
            get { return GetIntProperty("NumericDivisionValue", 0); }
            set {
                if(value < 0)
                    return;
                SetIntProperty("NumericDivisionValue", 0, value);
                Changed();
            }
        }
        public RangeSelectorDateDivisionValue DateDivisionValue {
            get {
                return (RangeSelectorDateDivisionValue)GetEnumProperty("DateDivisionValue", RangeSelectorDateDivisionValue.Day);
            }
            set {
                SetEnumProperty("DateDivisionValue", RangeSelectorDateDivisionValue.Day, value);
                Changed();
            }
        }
        public int MinRage {
            get { return GetIntProperty("MinRage", 0); }
            set {
                SetIntProperty("MinRage", 0, value);
                Changed();
            }
        }
        public int MaxRage {
            get { return GetIntProperty("MaxRage", 0); }
            set {
                SetIntProperty("MaxRage", 0, value);
                Changed();
            }
        }
        /// <summary>
        /// Reads from the read-only view state and returns defaultValue when the key is absent.
        /// </summary>
        protected DateTime GetDateTimeProperty(string key, DateTime defaultValue) {
            return ViewStateUtils.GetProperty<DateTime>(ReadOnlyViewState, key, defaultValue);
        }
        protected void SetDateTimeProperty(string key, DateTime defaultValue, DateTime value) {
            // The write is skipped only when the view state is read-only and the value equals its
            // default; otherwise it always goes to ViewState.
            if(!IsReadOnlyViewState || value != defaultValue)
                ViewStateUtils.SetObjectProperty(ViewState, key, defaultValue, value);
        }
    }
}
