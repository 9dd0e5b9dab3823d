/*
 * Tells a brick owner that is a report line apart from others and packs the line's direction,
 * style, width and ARGB color into one value for the client.
 */
using DevExpress.Xpf.Printing.Native;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Shape;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.Utils;

namespace DevExpress.XtraReports.Service.Native {
    public class ClientXRLineExportService : IClientXRLineExportService {
        public bool IsLine(IBrickOwner brickOwner) {
            return brickOwner is XRLine;
        }
        /// <summary>
        /// Casts without a check, so call IsLine first.
        /// </summary>
        public string GetLineProperties(IBrickOwner brickOwner) {
            XRLine line = (XRLine)brickOwner;
            return XRLineSpecificsHelper.Combine(line.LineDirection, line.LineStyle, line.LineWidth, DXColor.ToArgb(line.ForeColor));
        }
    }
}
