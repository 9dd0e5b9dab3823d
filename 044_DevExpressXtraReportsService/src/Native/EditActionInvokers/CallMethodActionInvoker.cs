/*
 * Looks up a public method by name on the control's runtime type and invokes it with the action's
 * arguments; a name with no match does nothing.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Reflection;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class CallMethodActionInvoker : EditActionBaseInvoker<CallMethodAction> {
        protected override void ControlInvoke(XRControl control, CallMethodAction editAction) {
            MethodInfo method = control.GetType().GetMethod(editAction.MethodName);
            if (method != null)
                method.Invoke(control, editAction.Arguments);
        }
    }
}
