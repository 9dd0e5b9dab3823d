/*
 * Tells a brick owner that is a report shape apart from others and packs the shape's name, fill
 * color, angle, stretch, line width and kind-specific settings into one value for the client.
 */
using DevExpress.Xpf.Printing.Native;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Shape;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.Utils;

namespace DevExpress.XtraReports.Service.Native {
    class ClientXRShapeExportService : IClientXRShapeExportService {
        public string GetShapeProperties(IBrickOwner brickOwner) {
            XRShape shape = (XRShape)brickOwner;
            // Settings that do not apply to the current shape kind get fixed fallbacks: fillet 0,
            // star point count 3, polygon sides 3. Callers must check IsShape first, because the
            // cast is unchecked.
            return XRShapeSpecificsHelper.Combine(shape.Shape.ShapeName, DXColor.ToArgb(shape.FillColor), shape.Angle,
                shape.Stretch, shape.LineWidth,
                shape.Shape is FilletShapeBase ? ((FilletShapeBase)shape.Shape).Fillet : 0,
                shape.Shape is ShapeStar ? ((ShapeStar)shape.Shape).StarPointCount : 3,
                shape.Shape is ShapePolygon ? ((ShapePolygon)shape.Shape).NumberOfSides : 3);
        }
        public bool IsShape(IBrickOwner brickOwner) {
            return brickOwner is XRShape;
        }
    }
}
