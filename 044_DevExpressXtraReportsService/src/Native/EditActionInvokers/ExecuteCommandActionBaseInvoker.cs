/*
 * Base for command actions that work on several controls at once. It gathers the target control
 * and every control named in the action, sorts them when a comparison was supplied, and passes
 * both the primary control and the list to the derived class.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    abstract class ExecuteCommandActionBaseInvoker : EditActionBaseInvoker<ExecuteCommandAction> {
        /// <summary>
        /// Stays null when the parameterless constructor is used, and then the list keeps the order
        /// of the primary control first, followed by the controls in ControlNames order.
        /// </summary>
        private readonly Comparison<XRControl> comparison;

        protected abstract void ControlInvoke(XRControl primaryControl, IList<XRControl> controls);

        protected ExecuteCommandActionBaseInvoker(Comparison<XRControl> comparison) {
            this.comparison = comparison;
        }

        protected ExecuteCommandActionBaseInvoker() {
        }

        static IEnumerable<XRControl> FindControls(ExecuteCommandAction action, XRControl reportControl) {
            return action.ControlNames.Select(cn => FindControl(reportControl, cn));
        }

        protected sealed override void ControlInvoke(XRControl control, ExecuteCommandAction editAction) {
            var controls = new List<XRControl>();
            // The primary control goes in first, before sorting, so the sort can move it. If
            // ControlNames also contains its name, it appears in the list twice.
            controls.Add(control);
            controls.AddRange(FindControls(editAction, control));
            if(comparison != null)
                controls.Sort(comparison);
            ControlInvoke(control, controls);
        }
    }
}
