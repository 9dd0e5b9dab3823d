/*
 * Applies a color sent as a packed ARGB integer to the control property named in the action, which
 * is found through TypeDescriptor. It then clears the matching "Use" flag on the control's
 * StylePriority, so the control's own color takes precedence over a style. An unknown property
 * name returns without any change.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.ComponentModel;
    using System.Drawing;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;
    using PropertyDescriptor = System.ComponentModel.PropertyDescriptor;
    using TypeDescriptor = System.ComponentModel.TypeDescriptor;

    internal class AssignColorPropertyActionInvoker : AssignPropertyActionInvoker {
        protected override void ControlInvoke(XRControl control, AssignPropertyAction editAction) {
            AssignColorPropertyAction assignColorPropertyAction = (AssignColorPropertyAction)editAction;
            PropertyDescriptor property = TypeDescriptor.GetProperties(control)[editAction.PropertyName];
            if (property == null)
                return;
            // The boxed value is unboxed as an int; for example, -16777216 (0xFF000000) yields
            // opaque black.
            int argb = (int)assignColorPropertyAction.Value;
            Color color = Color.FromArgb(argb);
            property.SetValue(control, color);
            var useColorPropertyName = "Use" + assignColorPropertyAction.PropertyName;
            // The flag name is built from the property name, so BackColor looks up UseBackColor on
            // StylePriority.
            PropertyDescriptor useColorProperty = TypeDescriptor.GetProperties(control.StylePriority)[useColorPropertyName];
            useColorProperty.SetValue(control.StylePriority, false);
        }
    }
}
