/*
 * Applies an edit action, sent from a remote client, to one control of a report. Invoke resolves
 * the target control from the action's control name and hands it to the abstract ControlInvoke,
 * which derived invokers implement. Static helpers shared by those invokers convert client pixel
 * values into report units, order controls by position, look up sibling controls from the root
 * report, and rebind a control's default bound property. ApplyBinding depends on the report's
 * printing system providing an IClientBindingExportHelper.
 */
using System;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Printing.Native;
using System.Linq;
using DevExpress.XtraReports.Native;
using DevExpress.Data.Browsing;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.XtraReports.Data;

namespace DevExpress.XtraReports.Service {
    public abstract class EditActionBaseInvoker {
        internal static readonly SizeF GridSizeInPixels = new SizeF(12.5f, 12.5f);
        protected static readonly SizeF DefaultControlSize = new SizeF(100, 23);
        /// <summary>
        /// Source resolution for ConvertTo: client values are taken as 96 dpi pixels and scaled to
        /// the dpi of the target report unit.
        /// </summary>
        protected static readonly float FromDpi = 96.0f;

        protected abstract void ControlInvoke(XRControl control, EditActionBase editAction);

        /// <summary>
        /// The difference is rounded up before the cast, so 10.2 against 10.0 gives 1, while 10.0
        /// against 10.2 gives 0 and the two compare as equal.
        /// </summary>
        protected static int CompareControlsByLocationX(XRControl control1, XRControl control2) {
            return (int)Math.Ceiling(control1.LocationF.X - control2.LocationF.X);
        }

        protected static int CompareControlsByLocationY(XRControl control1, XRControl control2) {
            return (int)Math.Ceiling(control1.LocationF.Y - control2.LocationF.Y);
        }

        /// <summary>
        /// Searches from the root report, so any control of the same report can be found by name,
        /// whichever control the search starts from.
        /// </summary>
        internal static XRControl FindControl(XRControl baseControl, string controlName) {
            return baseControl.RootReport.FindControl(controlName, false);
        }

        protected static float ConvertTo(float value, ReportUnit unit) {
            return GraphicsUnitConverter.Convert(value, FromDpi, XtraReport.UnitToDpi(unit));
        }

        protected static SizeF ConvertTo(SizeF value, ReportUnit unit) {
            return GraphicsUnitConverter.Convert(value, FromDpi, XtraReport.UnitToDpi(unit));
        }

        protected static PointF ConvertTo(PointF value, ReportUnit unit) {
            return GraphicsUnitConverter.Convert(value, FromDpi, XtraReport.UnitToDpi(unit));
        }

        /// <summary>
        /// Returns without changes when the printing system has no binding export helper or the
        /// control has no default binding property. With a binding, any existing binding on that
        /// property is replaced and its format string is carried over to the new one. A null
        /// binding removes the current binding on that property.
        /// </summary>
        protected static void ApplyBinding(XRControl control, XRBindingProxy binding, XtraReport rootReport, IDataSourceFieldListService dataSourceFieldListService) {
            var printingSystem = rootReport.PrintingSystem;
            var printPreviewBindingService = printingSystem.GetService<IClientBindingExportHelper>();
            if (printPreviewBindingService == null)
                return;
            string propertyName = printPreviewBindingService.GetDefaultBindingPropertyName(control);
            if (string.IsNullOrEmpty(propertyName))
                return;
            if (binding != null) {
                // The proxy holds a data source key, which the field list service turns back into
                // the actual data source object.
                object dataSource = dataSourceFieldListService.GetDataSource(binding.DataSource);
                string formatString = string.Empty;
                var existingBinding = control.DataBindings.FirstOrDefault(b => b.PropertyName == propertyName) as XRBinding;
                if (existingBinding != null) {
                    formatString = existingBinding.FormatString;
                    control.DataBindings.Remove(existingBinding);
                }
                control.DataBindings.Add(new XRBinding(propertyName, dataSource, binding.DataMember, formatString));
            } else {
                var binding1 = control.DataBindings[propertyName];
                if (binding1 != null)
                    control.DataBindings.Remove(binding1);
            }
        }

        public void Invoke(XtraReport report, EditActionBase editAction) {
            // An empty control name, or one equal to the report's own name, targets the report
            // itself. Any other name is looked up from the report.
            XRControl control = string.IsNullOrEmpty(editAction.ControlName) || report.Name == editAction.ControlName
                ? report
                : report.FindControl(editAction.ControlName, false);
            ControlInvoke(control, editAction);
        }
    }
}
