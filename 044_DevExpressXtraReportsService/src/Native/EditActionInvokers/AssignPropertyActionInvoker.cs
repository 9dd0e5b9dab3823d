/*
 * Sets one named property on a report control through its TypeDescriptor property descriptors,
 * using the value carried by the action.
 */
using System.ComponentModel;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Serialization;
using DevExpress.XtraReports.UI;
using DevExpress.Xpo;
using DevExpress.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AssignPropertyActionInvoker : EditActionBaseInvoker<AssignPropertyAction> {
		protected override void ControlInvoke(XRControl control, AssignPropertyAction editAction) {
			var hashTable = TypeDescriptor.GetProperties(control);
			// If the control has no property with this name, the lookup yields null and the action
			// is silently skipped.
			var propertyDiscriptor = hashTable[editAction.PropertyName];
			if(propertyDiscriptor != null)
				propertyDiscriptor.SetValue(control, editAction.Value);
		}
	}
}
