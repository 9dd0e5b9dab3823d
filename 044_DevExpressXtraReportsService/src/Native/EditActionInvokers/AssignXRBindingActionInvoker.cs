/*
 * Attaches the binding described by the action to the target control through the inherited
 * ApplyBinding helper. The helper receives the control's root report and the injected field list
 * service, which is required and checked at construction.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.Utils;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;
    using IDataSourceFieldListService = DevExpress.XtraReports.Service.Native.Services.IDataSourceFieldListService;

    internal class AssignXRBindingActionInvoker : EditActionBaseInvoker<AssignXRBindingAction> {
        readonly IDataSourceFieldListService dataSourceFieldListService;
        public AssignXRBindingActionInvoker(IDataSourceFieldListService dataSourceFieldListService) {
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            this.dataSourceFieldListService = dataSourceFieldListService;
        }

        protected override void ControlInvoke(XRControl control, AssignXRBindingAction editAction) {
            ApplyBinding(control, editAction.Binding, control.RootReport, dataSourceFieldListService);
        }
    }
}
