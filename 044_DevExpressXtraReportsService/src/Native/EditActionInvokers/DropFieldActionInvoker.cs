/*
 * Applies a drop-field edit action to a report by finding the target parent by name, then either
 * building a table for a collection field or creating one bound control for any other field. The
 * control type comes from the field's TypeSpecifics. Each new control gets a report-unique name,
 * which is also its first text, and is bound through ApplyBinding with the injected field list
 * service. It is then attached to the parent and brought to the front. Nothing is attached when no
 * parent is found.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.Data.Browsing.Design;
using DevExpress.Utils;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class DropFieldActionInvoker : EditActionBaseInvoker<XtraReport, DropFieldAction> {
        /// <summary>
        /// Handed to every ApplyBinding call; the constructor rejects null.
        /// </summary>
        readonly IDataSourceFieldListService dataSourceFieldListService;

        public DropFieldActionInvoker(IDataSourceFieldListService dataSourceFieldListService) {
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            this.dataSourceFieldListService = dataSourceFieldListService;
        }

        protected override void ControlInvoke(XtraReport report, DropFieldAction editAction) {
            var parent = report.FindControl(editAction.ParentName, false);
            // Collection fields become a table with one cell per entry in CellFieldInfos; every
            // other kind goes to a single control at the drop point with the default size.
            if(editAction.FieldInfo.Specifics == TypeSpecifics.Collection) {
                DropTable(report, parent, editAction);
                return;
            }
            DropSimpleControl(report, parent, new PointF(editAction.Left, editAction.Top), DefaultControlSize, editAction.FieldInfo);
        }

        void DropTable(XtraReport report, XRControl parent, DropFieldAction dropFieldAction) {
            if(parent == null)
                return;
            // The table spans the parent's full width and is placed at X 0 and the drop Y, so only
            // the action's Top is used here.
            float parentWidth = parent.RightF - parent.LeftF;
            XRTable table = new XRTable();
            table.WidthF = parentWidth;
            table.HeightF = DefaultControlSize.Height;
            table.Name = ReportServiceHelper.MakeUniqueName(typeof(XRTable), report);
            table.LocationF = ConvertTo(new PointF(0, dropFieldAction.Top), report.ReportUnit);
            XRTableRow row = new XRTableRow();
            row.Name = ReportServiceHelper.MakeUniqueName(typeof(XRTableRow), report, table);
            table.Rows.Add(row);
            var siblings = new List<XRControl> { table, row };
            List<XRTableCell> cells = new List<XRTableCell>();
            // Each cell gets an equal share of the width: a 300-wide parent with three field infos
            // yields three 100-wide cells.
            foreach(var info in dropFieldAction.CellFieldInfos) {
                var size = new SizeF(parentWidth / dropFieldAction.CellFieldInfos.Length, DefaultControlSize.Height);
                XRTableCell cell = new XRTableCell();
                // The table, row and earlier cells are not yet attached to the report, and they
                // are passed along with it when each cell is named.
                cell.Name = ReportServiceHelper.MakeUniqueName(typeof(XRTableCell), report, siblings.ToArray());
                cell.Text = cell.Name;
                cell.SizeF = size;
                siblings.Add(cell);
                // Only the same scalar kinds that become labels in CreateSimpleControl are bound;
                // a cell for any other kind keeps the fixed placeholder text.
                if(CanBindCellTo(info.Specifics))
                    ApplyBinding(cell, info.Binding, report, dataSourceFieldListService);
                else
                    cell.Text = "Incompatible field type";
                cells.Add(cell);
            }
            row.Cells.AddRange(cells.ToArray());
            // All cells are in the row before the table gets its parent, so the table joins the
            // parent already complete.
            table.Parent = parent;
            table.BringToFront();
        }

        XRControl DropSimpleControl(XtraReport report, XRControl parent, PointF location, SizeF size, FieldInfo fieldInfo) {
            XRControl ctrl = CreateSimpleControl(fieldInfo.Specifics);
            // If the kind maps to no control or the parent is missing, nothing is attached; the
            // unattached or null control is still returned, and ControlInvoke ignores it.
            if(ctrl != null && parent != null) {
                ctrl.SizeF = size;
                ctrl.LocationF = ConvertTo(location, report.ReportUnit);
                ctrl.Name = ReportServiceHelper.MakeUniqueName(ctrl.GetType(), report);
                ctrl.Text = ctrl.Name;
                ApplyBinding(ctrl, fieldInfo.Binding, report, dataSourceFieldListService);
                ctrl.Parent = parent;
                ctrl.BringToFront();
            }
            return ctrl;
        }

        static XRControl CreateSimpleControl(TypeSpecifics specifics) {
            XRControl ctrl = null;
            // NullableBool maps to a check box and Picture or Image to a picture box; any kind not
            // listed, Collection included, yields null.
            switch(specifics) {
                case TypeSpecifics.Char:
                case TypeSpecifics.String:
                case TypeSpecifics.Numeric:
                case TypeSpecifics.DateTime:
                case TypeSpecifics.Guid:
                case TypeSpecifics.Bool:
                case TypeSpecifics.Object:
                case TypeSpecifics.Unknown:
                    ctrl = new XRLabel();
                    break;
                case TypeSpecifics.NullableBool:
                    ctrl = new XRCheckBox();
                    break;
                case TypeSpecifics.Picture:
                case TypeSpecifics.Image:
                    ctrl = new XRPictureBox();
                    break;
            }
            return ctrl;
        }

        static bool CanBindCellTo(TypeSpecifics specifics) {
            return specifics == TypeSpecifics.Unknown ||
                specifics == TypeSpecifics.Object ||
                specifics == TypeSpecifics.Numeric ||
                specifics == TypeSpecifics.String ||
                specifics == TypeSpecifics.Char ||
                specifics == TypeSpecifics.DateTime ||
                specifics == TypeSpecifics.Bool ||
                specifics == TypeSpecifics.Guid;
        }
    }
}
