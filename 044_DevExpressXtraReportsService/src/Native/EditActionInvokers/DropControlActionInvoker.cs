/*
 * Creates a new control of a kind chosen from the dropped field list node and places it inside a
 * parent of the report that is found by name. CreateSimpleControl maps the node kind to a control
 * type. DropSimpleControl then sizes, positions, names and parents that control.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System;
    using System.Drawing;
    using DevExpress.Printing.Core;
    using DevExpress.Printing.ServiceModel.DataContracts;
    using DevExpress.Utils;
    using DevExpress.XtraReports.UI;

    internal class DropControlActionInvoker : EditActionBaseInvoker<XtraReport, DropControlAction> {
        static XRControl DropSimpleControl(XtraReport report, XRControl parent, PointF location, SizeF size, FieldListNodeSpecifics specifics) {
            XRControl control = CreateSimpleControl(specifics);
            // If the node kind has no mapping, or the parent name is not found, nothing is added
            // to the report; a control created without a parent is returned but never attached.
            if (control != null && parent != null) {
                control.SizeF = size;
                control.LocationF = ConvertTo(location, report.ReportUnit);
                // The name is generated from the control's type and the report, and it also serves
                // as the control's initial text.
                control.Name = ReportServiceHelper.MakeUniqueName(control.GetType(), report);
                control.Text = control.Name;
                control.Parent = parent;
                // This runs after the parent is set, so the new control is placed in front of its
                // new siblings.
                control.BringToFront();
            }
            return control;
        }
        static XRControl CreateSimpleControl(FieldListNodeSpecifics specifics) {
            XRControl control = null;
            // Both spellings, Checkbox and CheckBox, give a check box. Text-like kinds such as
            // String, Number, Date or the page number kinds become labels, and any kind not listed
            // leaves the control null.
            switch(specifics) {
                case FieldListNodeSpecifics.Date:
                case FieldListNodeSpecifics.DateTime:
                case FieldListNodeSpecifics.Expression:
                case FieldListNodeSpecifics.Number:
                case FieldListNodeSpecifics.NumericString:
                case FieldListNodeSpecifics.Page:
                case FieldListNodeSpecifics.PageofTotal:
                case FieldListNodeSpecifics.PageXofY:
                case FieldListNodeSpecifics.String:
                case FieldListNodeSpecifics.Time:
                    control = new XRLabel();
                    break;
                case FieldListNodeSpecifics.Checkbox:
                case FieldListNodeSpecifics.CheckBox:
                    control = new XRCheckBox();
                    break;
                case FieldListNodeSpecifics.Image:
                    control = new XRPictureBox();
                    break;
                case FieldListNodeSpecifics.VLine:
                    control = new XRLine();
                    break;
                case FieldListNodeSpecifics.Shape:
                    control = new XRShape();
                    break;
            }
            return control;
        }

        protected override void ControlInvoke(XtraReport report, DropControlAction editAction) {
            XRControl parent = report.FindControl(editAction.ParentName, false);
            // Inside DropSimpleControl the location is converted to the report unit, while
            // DefaultControlSize is applied as is.
            DropSimpleControl(report, parent, new PointF(editAction.Left, editAction.Top), DefaultControlSize, editAction.Specifics);
        }
    }
}
