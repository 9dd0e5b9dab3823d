/*
 * Typed adapters for edit action invokers: the sealed override casts the general control and
 * action to the declared types and calls a strongly typed ControlInvoke.
 */
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    public abstract class EditActionBaseInvoker<TControl, TAction> : EditActionBaseInvoker
        where TControl : XRControl
        where TAction : EditActionBase {
        protected abstract void ControlInvoke(TControl control, TAction editAction);

        protected sealed override void ControlInvoke(XRControl control, EditActionBase editAction) {
            // Both casts throw InvalidCastException if the target control or the action is not of
            // the declared type.
            ControlInvoke((TControl)control, (TAction)editAction);
        }
    }

    /// <summary>
    /// Shortcut for actions that can target any kind of control.
    /// </summary>
    public abstract class EditActionBaseInvoker<TAction> : EditActionBaseInvoker<XRControl, TAction> where TAction : EditActionBase {
    }
}
