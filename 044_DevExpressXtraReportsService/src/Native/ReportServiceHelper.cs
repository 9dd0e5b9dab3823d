using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native {
    public static class ReportServiceHelper {
        /// <summary>
        /// Gives the client's values to the report parameters of the same path, converted to
        /// each parameter's type. Values for unknown paths are ignored.
        /// </summary>
        public static void AssignParameters(XtraReport report, ReportParameter[] parameters, NestedParameterPathCollector collector) {
            if(parameters == null)
                return;
            IDictionary<string, Parameter> reportParameters = collector.CollectParameters(report);
            foreach(ReportParameter parameter in parameters) {
                Parameter target;
                if(!reportParameters.TryGetValue(parameter.Path ?? parameter.Name, out target))
                    continue;
                object value = parameter.Value;
                if(value != null && !target.Type.IsInstanceOfType(value) && value is IConvertible)
                    value = Convert.ChangeType(value, target.Type, CultureInfo.InvariantCulture);
                target.Value = value;
            }
        }

        /// <summary>
        /// Makes a name such as "xrLabel3" that no control of the report, nor of the given new
        /// controls not yet added to it, has.
        /// </summary>
        public static string MakeUniqueName(Type controlType, XtraReport report, params XRControl[] newControls) {
            string typeName = controlType.Name.StartsWith("XR") ? controlType.Name.Substring(2) : controlType.Name;
            string prefix = "xr" + typeName;
            var names = new HashSet<string>(report.AllControls().Concat(newControls).Select(c => c.Name).Where(n => n != null));
            for(int i = 1; ; i++) {
                string name = prefix + i.ToString(CultureInfo.InvariantCulture);
                if(!names.Contains(name))
                    return name;
            }
        }
    }
}
