/*
 * Maps an IndicatorType to a lowercase string name, with Up, Down and Warning each getting their
 * own.
 */
using System;
using DevExpress.DashboardCommon.Data;
namespace DevExpress.XtraDashboard.Web.Native {
    public static class IndicatorTypeConverter {
        public static string Convert(IndicatorType type) {
            switch(type) {
                case IndicatorType.Up:
                    return "up";
                case IndicatorType.Down:
                    return "down";
                case IndicatorType.Warning:
                    return "warning";
            }
            // Every other value falls through to "none".
            return "none";
        }
    }
}
