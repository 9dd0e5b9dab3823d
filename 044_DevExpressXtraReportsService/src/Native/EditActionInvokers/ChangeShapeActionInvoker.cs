/*
 * Applies shape settings from the client to a report shape control. First it replaces the shape
 * object to match the requested kind, then it sets the fill color, angle, stretch and line width,
 * and it sets the fillet when the new shape supports one.
 */
using System;
using DevExpress.Utils;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.XtraPrinting.Shape;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    class ChangeShapeActionInvoker : EditActionBaseInvoker<XRShape, ChangeShapeAction> {
        protected override void ControlInvoke(XRShape control, ChangeShapeAction editAction) {
            var shapeSpecifics = editAction.ShapeSpecifics;
            // A new shape object is created even when the kind does not change, so older
            // kind-specific settings are replaced. A kind that matches no case leaves the current
            // shape object unchanged.
            switch (shapeSpecifics.ShapeKind) {
                case ShapeKind.Arrow:
                    control.Shape = new ShapeArrow();
                    break;
                case ShapeKind.Brace:
                    control.Shape = new ShapeBrace();
                    break;
                case ShapeKind.Bracket:
                    control.Shape = new ShapeBracket();
                    break;
                case ShapeKind.Cross:
                    control.Shape = new ShapeCross();
                    break;
                case ShapeKind.Ellipse:
                    control.Shape = new ShapeEllipse();
                    break;
                case ShapeKind.Line:
                    control.Shape = new ShapeLine();
                    break;
                case ShapeKind.Polygon:
                    // Sides are clamped to at least 3, so a requested value of 2 becomes 3 and a
                    // value of 6 stays 6.
                    control.Shape = new ShapePolygon { NumberOfSides = Math.Max(shapeSpecifics.NumberOfSides, 3) };
                    break;
                case ShapeKind.Rectangle:
                    control.Shape = new ShapeRectangle();
                    break;
                case ShapeKind.Star:
                    // Star points are clamped the same way, to at least 3.
                    control.Shape = new ShapeStar() { StarPointCount = Math.Max(shapeSpecifics.StarPointCount, 3) };
                    break;
            }
            control.FillColor = DXColor.FromArgb(shapeSpecifics.FillColorARGB);
            control.Angle = shapeSpecifics.Angle;
            control.Stretch = shapeSpecifics.StretchShape;
            control.LineWidth = shapeSpecifics.LineWidth;
            // This runs after the shape is replaced, so the fillet goes to the new shape object.
            // Shape kinds that do not derive from FilletShapeBase ignore the fillet value.
            var fillet = control.Shape as FilletShapeBase;
            if (fillet != null)
                fillet.Fillet = shapeSpecifics.Fillet;
        }
    }
}
