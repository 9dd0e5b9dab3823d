/*
 * Turns platform drawing calls into WPF output in two ways: immediate rendering into a
 * DrawingContext opened on a DrawingVisual, and WPF elements such as TextBlock, Line, Rectangle
 * and shapes handed to the owning WpfDrawingVisualImpl through AddChild. Colors, opacities,
 * thicknesses and positions arrive as platform property objects, and BindProperty registers each
 * one against a WPF dependency property on the brush, pen, geometry or element that uses it. The
 * surface must be created, drawn on, then disposed: the constructor opens the context, and Dispose
 * closes it and clears the field, so immediate drawing after Dispose has no context. Strokes drawn
 * into the context push guideline sets offset by half the pen thickness before drawing and pop
 * them afterwards.
 */
using System;
using System.Collections.Generic;
using System.Windows.Media;
using System.Windows.Media.Imaging;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Resources;
using System.Windows.Shapes;
using System.Windows;
using FontStretch = System.Windows.FontStretch;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Rect = DevExpress.ZenmeRix.Platform.Drawing.Rect;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
using FontStyle = DevExpress.ZenmeRix.Platform.Drawing.FontStyle;
using Color = System.Windows.Media.Color;
using Colors = System.Windows.Media.Colors;
using Image = DevExpress.ZenmeRix.Platform.Drawing.Image;
using PathFigure = System.Windows.Media.PathFigure;
using DevExpress.ZenmeRix.Platform.Wpf.Resources;
using System.Windows.Controls;

namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
    /// <summary>
    /// Implements IDrawingSurface on top of one DrawingVisual, whose render context stays open for
    /// the surface's whole lifetime.
    /// </summary>
    class WpfDrawingSurface : IDrawingSurface, IDisposable
    {
        /// <summary>
        /// Receives every element-based drawing (text, bound lines and rectangles, corner shapes,
        /// arrows, arbitrary UIElements) through AddChild.
        /// </summary>
        WpfDrawingVisualImpl _VisualImpl;
        /// <summary>
        /// The visual whose content the immediate-mode calls write into; cleared by Dispose.
        /// </summary>
        DrawingVisual _VisualObject;
        /// <summary>
        /// Open from the constructor until Dispose; every immediate-mode draw goes through it, and
        /// pushes on it must be matched by Pop.
        /// </summary>
        DrawingContext _Context;

        /// <summary>
        /// Opens the render context at once, so the surface is ready to draw as soon as it exists.
        /// </summary>
        public WpfDrawingSurface(WpfDrawingVisualImpl visualImpl, DrawingVisual visual) {
            _VisualImpl = visualImpl;
            _VisualObject = visual;
            _Context = _VisualObject.RenderOpen();
        }


        /// <summary>
        /// A null property is skipped, so optional bindings such as thickness or opacity can be
        /// passed straight through; otherwise the property and the target dependency property are
        /// passed to WpfPropertyValueProvider&lt;TWpfType&gt;.Register, with TWpfType the WPF value
        /// type.
        /// </summary>
        void BindProperty<TWpfType>(Property property, DependencyObject wpfObject, DependencyProperty wpfProperty) {
            if(property == null)
                return;
            WpfPropertyValueProvider<TWpfType>.Register(property, wpfObject, wpfProperty);
        }
        
        Pen CreateWpfPen(ColorProperty color) {
            return CreateWpfPen(color, null, null);
        }
        Pen CreateWpfPen(ColorProperty color, DoubleProperty thickness) {
            return CreateWpfPen(color, null, thickness);
        }
        /// <summary>
        /// Builds the brush first, then the pen at a fixed thickness of 1; when a thickness
        /// property is given, it is bound to Pen.ThicknessProperty and that binding sets the width.
        /// </summary>
        Pen CreateWpfPen(ColorProperty color, DoubleProperty opacity, DoubleProperty thickness) {
            var wpfBrush = CreateWpfSolidBrush(color, opacity);
            var wpfPen = new Pen(wpfBrush,1);

            if(thickness != null)
                BindProperty<double>(thickness, wpfPen, Pen.ThicknessProperty);

            return wpfPen;
        }
        /// <summary>
        /// Shorthand for a solid brush with no opacity binding.
        /// </summary>
        SolidColorBrush CreateWpfSolidBrush(ColorProperty color) {
            return CreateWpfSolidBrush(color, null);
        }
        /// <summary>
        /// Colors.Black is only the starting value; BindProperty then registers the color property
        /// against SolidColorBrush.ColorProperty, and opacity is bound only when given.
        /// </summary>
        SolidColorBrush CreateWpfSolidBrush(ColorProperty color, DoubleProperty opacity) {
            var wpfBrush = new SolidColorBrush(Colors.Black);
            BindProperty<Color>(color, wpfBrush, SolidColorBrush.ColorProperty);

            if(opacity != null)
                BindProperty<double>(opacity, wpfBrush, Brush.OpacityProperty);

            return wpfBrush;
        }
        /// <summary>
        /// Returns a horizontal two-stop gradient whose first and last stop colors are bound to the
        /// given properties; a color that is null leaves that stop Black.
        /// </summary>
        LinearGradientBrush CreateWpfGradientBrush(ColorProperty startColor, ColorProperty endColor) {
            // With angle 0.0 this constructor yields a left-to-right gradient with stops at
            // offsets 0 and 1.
            LinearGradientBrush wpfBrush = new LinearGradientBrush(Colors.Black, Colors.Black, 0.0);
            int count = wpfBrush.GradientStops.Count;
            // Guards the index of the last stop below; with fewer than two stops there is nothing
            // to bind and null is returned, which callers treat as no fill.
            if(count < 2)
                return null;
            if(startColor != null) {
                GradientStop stop = wpfBrush.GradientStops[0];
                BindProperty<Color>(startColor, stop, GradientStop.ColorProperty);
            }
            if(endColor != null) {
                GradientStop stop = wpfBrush.GradientStops[count - 1];
                BindProperty<Color>(endColor, stop, GradientStop.ColorProperty);
            }
            return wpfBrush;
        }

        /// <summary>
        /// Snaps one line to the pixel grid: for a 1-unit pen from (10,20) to (30,20), the
        /// guidelines are X 10.5 and 30.5, Y 20.5 and 20.5.
        /// </summary>
        void DrawLine(DrawingContext context, Pen pen, System.Windows.Point p1, System.Windows.Point p2) {
            double corrected = pen.Thickness / 2.0;

            var guidelines = new GuidelineSet();
            guidelines.GuidelinesX.Add(p1.X + corrected);
            guidelines.GuidelinesX.Add(p2.X + corrected);
            guidelines.GuidelinesY.Add(p1.Y + corrected);
            guidelines.GuidelinesY.Add(p2.Y + corrected);

            // The guideline set applies only to what is drawn between this push and the matching
            // Pop.
            context.PushGuidelineSet(guidelines);
            {
                context.DrawLine(pen, p1, p2);
            }
            context.Pop();
        }

        /// <summary>
        /// Strokes an open polyline through all points with no fill; every point contributes a
        /// guideline on each axis, offset by half of thickness.Value.
        /// </summary>
        public void DrawLines(ColorProperty penColor, DoubleProperty thickness, IEnumerable<Point> points) {
            var wpfPoints = WpfUtils.ToWpfPoints(points);
            var guidelines = CreateGuidlineSet(wpfPoints, thickness.Value);
            var helper = new GeometryHelper();
            PathGeometry path = helper.CreatePolylineGeometry(wpfPoints);

            // Pushed around the geometry only, so later drawing on the context is not snapped to
            // these guidelines.
            _Context.PushGuidelineSet(guidelines);
            DrawGeometry(null, penColor, thickness, path);
            _Context.Pop();
        }

        /// <summary>
        /// Returns an empty set for a null array; otherwise one X and one Y guideline per point,
        /// e.g. point (4,7) with thickness 3 gives 5.5 and 8.5.
        /// </summary>
        GuidelineSet CreateGuidlineSet(System.Windows.Point[] points, double thickness) {
            var guidelines = new GuidelineSet();
            if(points == null)
                return guidelines;
            double corrected = thickness / 2.0;
            foreach(System.Windows.Point wpfPoint in points) {
                guidelines.GuidelinesX.Add(wpfPoint.X + corrected);
                guidelines.GuidelinesY.Add(wpfPoint.Y + corrected);
            }
            return guidelines;
        }
        /// <summary>
        /// Returns null when there is no pen, which tells DrawRectangle not to push anything; for
        /// rect (0,0,100,50) and thickness 2 the guidelines are X 1 and 101, Y 1 and 51.
        /// </summary>
        GuidelineSet GetGuidelines(Pen pen, System.Windows.Rect rect) {
            if(pen == null)
                return null;
            double corrected = pen.Thickness / 2.0;
            var guidelines = new GuidelineSet() {
                GuidelinesX = { rect.Left + corrected, rect.Right + corrected },
                GuidelinesY = { rect.Top + corrected, rect.Bottom + corrected }
            };
            return guidelines;
        }

        void DrawRectangle(Brush fillBrush, Pen pen, System.Windows.Rect rect) {
            DrawRectangle(fillBrush, pen, rect, null);
        }
        /// <summary>
        /// A null cornerRadius draws a square-cornered rectangle; otherwise its current Value is
        /// used for both radii once, without binding.
        /// </summary>
        void DrawRectangle(Brush fillBrush, Pen pen, System.Windows.Rect rect, DoubleProperty cornerRadius) {
            GuidelineSet guidelines = GetGuidelines(pen, rect);
            if(guidelines != null)
                _Context.PushGuidelineSet(guidelines);
            // The finally block pops the guideline set only when one was pushed, so the push and
            // pop on _Context stay balanced even if drawing throws.
            try {
                if(cornerRadius == null)
                    _Context.DrawRectangle(fillBrush, pen, rect);
                else
                    _Context.DrawRoundedRectangle(fillBrush, pen, rect, cornerRadius.Value, cornerRadius.Value);
            } finally {
                if(guidelines != null)
                    _Context.Pop();
            }
        }

        /// <summary>
        /// Shorthand that strokes with a fixed thickness of 1.
        /// </summary>
        void DrawGeometry(ColorProperty fillColor, ColorProperty penColor, PathGeometry geometry) {
            DrawGeometry(fillColor, penColor, new DoubleProperty(1), geometry);
        }
        /// <summary>
        /// A null fill color means no fill and a null pen color means no outline; with both null
        /// the geometry is passed to the context with neither.
        /// </summary>
        void DrawGeometry(ColorProperty fillColor, ColorProperty penColor, DoubleProperty penThickness, PathGeometry geometry) {
            Brush fillBrush = null;
            if(fillColor != null)
                fillBrush = CreateWpfSolidBrush(fillColor);
            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor, penThickness);
            _Context.DrawGeometry(fillBrush, pen, geometry);
        }

        public void DrawPixel(ColorProperty penColor, Point p) {
            DrawPixel(penColor, p, null);
        }
        /// <summary>
        /// A null penOpacity leaves the brush opacity unbound; no thickness is bound, so the pen
        /// keeps its width of 1.
        /// </summary>
        public void DrawPixel(ColorProperty penColor, Point p, DoubleProperty penOpacity) {
            // A pixel is a zero-length line from p to p, drawn with a square-capped 1-unit pen.
            Pen pen = CreateWpfPen(penColor, penOpacity, null);
            pen.StartLineCap = PenLineCap.Square;
            pen.EndLineCap = PenLineCap.Square;
            DrawLine(_Context, pen, WpfUtils.ToWpfPoint(p), WpfUtils.ToWpfPoint(p));
        }
        /// <summary>
        /// The overloads that follow fill in defaults (solid style, no opacity binding, thickness
        /// 1) and all end in the full overload with opacity, thickness and style.
        /// </summary>
        public void DrawLine(ColorProperty penColor, Point p0, Point p1) {
            DrawLine(penColor, p0, p1, LineStyle.Solid);
        }
        public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity) {
            DrawLine(penColor, p0, p1, penOpacity, LineStyle.Solid);
        }
        public void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1) {
            DrawLine(penColor, penThickness, p0, p1, LineStyle.Solid);
        }
        public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness) {
            DrawLine(penColor, p0, p1, penOpacity, thickness, LineStyle.Solid);
        }
        public void DrawLine(ColorProperty penColor, Point p0, Point p1, LineStyle lineStyle) {
            DrawLine(penColor, p0, p1, null, lineStyle);
        }
        public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, LineStyle lineStyle) {
            DrawLine(penColor, p0, p1, penOpacity, new DoubleProperty(1.0), lineStyle);
        }
        public void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1, LineStyle lineStyle) {
            DrawLine(penColor, p0, p1, null, penThickness, lineStyle);
        }
        /// <summary>
        /// Builds the pen with optional opacity and thickness bindings, applies the dash pattern,
        /// then draws through the snapping helper.
        /// </summary>
        public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness, LineStyle lineStyle) {
            Pen pen = CreateWpfPen(penColor, penOpacity, thickness);

            pen.DashStyle = ToDashStyle(lineStyle);

            DrawLine(_Context, pen, WpfUtils.ToWpfPoint(p0), WpfUtils.ToWpfPoint(p1));
        }

        /// <summary>
        /// Maps each platform LineStyle to the matching WPF DashStyles entry; any value not listed
        /// falls back to solid.
        /// </summary>
        DashStyle ToDashStyle(LineStyle lineStyle) {
            switch(lineStyle) {
                case(LineStyle.Solid):
                    return DashStyles.Solid;
                case(LineStyle.Dash):
                   return DashStyles.Dash;
                case(LineStyle.DashDot):
                   return DashStyles.DashDot;
                case(LineStyle.DashDotDot):
                   return DashStyles.DashDotDot;
                case(LineStyle.Dot):
                   return DashStyles.Dot;
                default:
                   return DashStyles.Solid;
            }
        }

        /// <summary>
        /// Unlike the other DrawLine overloads, this one adds a Line element whose endpoints are
        /// bound, so the line can follow later property changes; if any coordinate is null, nothing
        /// is added.
        /// </summary>
        public void DrawLine(ColorProperty penColor, DoubleProperty x1, DoubleProperty y1, DoubleProperty x2, DoubleProperty y2, DoubleProperty penOpacity, DoubleProperty thickness) {
            if(x1 == null || y1 == null || x2 == null || y2 == null)
                return;
            var line = new System.Windows.Shapes.Line();
            BindProperty<double>(x1, line, System.Windows.Shapes.Line.X1Property);
            BindProperty<double>(y1, line, System.Windows.Shapes.Line.Y1Property);
            BindProperty<double>(x2, line, System.Windows.Shapes.Line.X2Property);
            BindProperty<double>(y2, line, System.Windows.Shapes.Line.Y2Property);
            // BindProperty skips a null thickness, which leaves the Line's default
            // StrokeThickness.
            BindProperty<double>(thickness, line, System.Windows.Shapes.Line.StrokeThicknessProperty);

            // Without a pen color the Line has no Stroke brush.
            if(penColor != null)
                line.Stroke = CreateWpfSolidBrush(penColor, penOpacity);

            _VisualImpl.AddChild(line);
        }
        /// <summary>
        /// Shorthand for a polygon outlined at thickness 1.
        /// </summary>
        public void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points) {
            DrawPolygon(fillColor, penColor, new DoubleProperty(1), points);
        }
        /// <summary>
        /// Converts the points, builds a polygon geometry, and fills and strokes it through
        /// DrawGeometry, so a null fill or pen color drops that part.
        /// </summary>
        public void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, DoubleProperty penThickness, IEnumerable<Point> points) {
            var pointsArray = WpfUtils.ToWpfPoints(points);
            var helper = new GeometryHelper();
            PathGeometry geometry = helper.CreatePolygonGeometry(pointsArray);
            DrawGeometry(fillColor, penColor, penThickness, geometry);
        }

        public void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point, bool useDisplayFormat) {
            DrawString(text, fontName, emSize, foregroundColor, point);
        }
        public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point, bool useDisplayFormat) {
            DrawString(text, fontName, emSize, style, foregroundColor, point);
        }
        public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect, bool useDisplayFormat) {
            DrawString(text, fontName, emSize, style, foregroundColor, rect);
        }

        /// <summary>
        /// Overloads without a style use FontStyle.None, so neither italic nor bold is applied.
        /// </summary>
        public void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point) {
            DrawString(text, fontName, emSize, FontStyle.None, foregroundColor, point);
        }

        /// <summary>
        /// True only when every bit of flag is set in value; e.g. Bold|Italic tested for Bold gives
        /// true, while None tested for Bold gives false.
        /// </summary>
        bool FlagIsSet(FontStyle value, FontStyle flag) {
            return ((value & flag) == flag);
        }

        /// <summary>
        /// A zero size means the TextBlock gets no Width or Height below and sizes itself to its
        /// text, placed at the point.
        /// </summary>
        public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point) {
            DrawString(text, fontName, emSize, style, foregroundColor, new Rect(point, Size.Zero));
        }

        public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect) {
            DrawString(text, fontName, emSize, style, false, foregroundColor, rect);
        }
        /// <summary>
        /// Text is not drawn into the context; a TextBlock is created, styled and added as a child
        /// element positioned with Canvas.Left and Canvas.Top.
        /// </summary>
        public void DrawString(string text, string fontName, double emSize, FontStyle style, bool wrapText, ColorProperty foregroundColor, Rect rect) {
            // Only the Italic and Bold flags are read; stretch is always Normal.
            var fontStyle = FlagIsSet(style, FontStyle.Italic) ? System.Windows.FontStyles.Italic : System.Windows.FontStyles.Normal;
            var fontWeight = FlagIsSet(style, FontStyle.Bold) ? FontWeights.Bold : FontWeights.Normal;
            FontStretch fontStretch = FontStretches.Normal;
            var fontFamily = new FontFamily(fontName);
            var brush = CreateWpfSolidBrush(foregroundColor);
            System.Windows.Point p = WpfUtils.ToWpfPoint(rect.TopLeft);
            // Converts the em size from points to WPF device-independent units, 96 per inch
            // against 72 points per inch; e.g. emSize 9 gives FontSize 12.
            double fontSize = 1.3333333333333333 * emSize;
            TextBlock textBoxBase = new TextBlock();
            textBoxBase.Text = text;
            textBoxBase.FontStyle = fontStyle;
            textBoxBase.FontWeight = fontWeight;
            textBoxBase.FontStretch = fontStretch;
            textBoxBase.FontFamily = fontFamily;
            textBoxBase.Foreground = brush;
            textBoxBase.FontSize = fontSize;
            // With a non-zero rect the block is clipped to that size: wrapped text flows onto more
            // lines, otherwise it stays on one line and is cut with a trailing ellipsis.
            if(!rect.Size.IsZero) {
                textBoxBase.Width = rect.Width;
                textBoxBase.Height = rect.Height;
                if (wrapText) {
                    textBoxBase.TextTrimming = TextTrimming.None;
                    textBoxBase.TextWrapping = TextWrapping.Wrap;
                } else {
                    textBoxBase.TextTrimming = TextTrimming.CharacterEllipsis;
                    textBoxBase.TextWrapping = TextWrapping.NoWrap;
                }
            }
            Canvas.SetLeft(textBoxBase, p.X);
            Canvas.SetTop(textBoxBase, p.Y);
            _VisualImpl.AddChild(textBoxBase);
        }

        /// <summary>
        /// Builds a Bezier geometry from the points and draws it through DrawGeometry with a fixed
        /// pen thickness of 1.
        /// </summary>
        public void DrawBezier(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points) {
            var pointsArray = WpfUtils.ToWpfPoints(points);
            var helper = new GeometryHelper();
            PathGeometry geometry = helper.CreateBezierGeometry(pointsArray);
            DrawGeometry(fillColor, penColor, geometry);
        }
        public void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points) {
            DrawBezierLine(penColor, points, 1.0);
        }
        /// <summary>
        /// Fills with the platform's transparent color and strokes with a pen whose Thickness is
        /// set once from lineWitdh, so the width is not bound to any property.
        /// </summary>
        public void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points, double lineWitdh) {
            var pointsArray = WpfUtils.ToWpfPoints(points);
            var helper = new GeometryHelper();
            PathGeometry geometry = helper.CreateBezierLineGeometry(pointsArray);
            var fillBrush = CreateWpfSolidBrush((ColorProperty)DevExpress.ZenmeRix.Platform.Drawing.Colors.Transparent);
            var pen = CreateWpfPen(penColor);
            pen.Thickness = lineWitdh;
            _Context.DrawGeometry(fillBrush, pen, geometry);
        }

        /// <summary>
        /// Needs exactly four points (start, two control points, end); any other count draws
        /// nothing.
        /// </summary>
        public void DrawBezierLineWithArrowCap(ColorProperty penColor, IEnumerable<Point> points) {
            var list = new List<Point>(points);
            if(list == null || list.Count != 4)
                return;

            var lastPoint = list[2];
            var point = list[3];
            
            // The second control point and the end point are both shifted by (-3,-2), e.g. an end
            // of (100,50) becomes (97,48), and the arrow cap is then computed from these shifted
            // points.
            lastPoint = lastPoint.Offset(-3.0, -2.0);
            point = point.Offset(-3.0, -2.0);

            list[2] = lastPoint;
            list[3] = point;

            
            // Drawn at the default width of 1.0 before the cap, so the cap polygon lies on top of
            // the line.
            DrawBezierLine(penColor, list);
            

            var arrow = ArrowCapHelper.CalculateArrowCap(lastPoint, point);
            // The cap uses the pen color for both fill and outline, so it appears solid.
            DrawPolygon(penColor, penColor, arrow);
        }

        /// <summary>
        /// Returns at once on a second call; the first call closes the context, which ends the
        /// DrawingVisual's render content, and clears both fields.
        /// </summary>
        public void Dispose() {
            if(_Context == null)
                return;
            _VisualObject = null;
            _Context.Close();
            _Context = null;
        }


        /// <summary>
        /// Fills with a gradient only when both fill colors are given; with either one null the
        /// rectangle has no fill.
        /// </summary>
        public void DrawRectangle(ColorProperty startFillColor, ColorProperty endFillColor, ColorProperty penColor, Rect rect) {
            Brush fillBrush = null;
            if(startFillColor != null && endFillColor != null)
                fillBrush = CreateWpfGradientBrush(startFillColor, endFillColor);

            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor);

            // Built from two corner points, so WPF's Rect orders the coordinates itself and gives
            // a non-negative size even if the platform corners are swapped.
            var wpfRect = new System.Windows.Rect(WpfUtils.ToWpfPoint(rect.TopLeft),WpfUtils.ToWpfPoint(rect.BottomRight));

            DrawRectangle(fillBrush, pen, wpfRect);
        }
        /// <summary>
        /// Solid-fill variant: null fill or pen colors drop the fill or outline, and the pen keeps
        /// width 1.
        /// </summary>
        public void DrawRectangle(ColorProperty fillColor, ColorProperty penColor, Rect rect) {
            Brush fillBrush = null;
            if(fillColor != null)
                fillBrush = CreateWpfSolidBrush(fillColor);

            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor);

            var wpfRect = new System.Windows.Rect(WpfUtils.ToWpfPoint(rect.TopLeft), WpfUtils.ToWpfPoint(rect.BottomRight));

            DrawRectangle(fillBrush, pen, wpfRect);
        }
        public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect) {
            DrawRectangle(fillColor, fillOpacity, penColor, penOpacity, penThickness, rect, null);
        }
       
        /// <summary>
        /// Full immediate-mode rectangle: optional opacity bindings on fill and pen, an optional
        /// bound thickness, and an optional corner radius applied as a fixed value.
        /// </summary>
        public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect, DoubleProperty cornerRadius) {
            Brush fillBrush = null;
            if(fillColor != null)
                fillBrush = CreateWpfSolidBrush(fillColor, fillOpacity);

            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor, penOpacity, penThickness);

            var wpfRect = new System.Windows.Rect(WpfUtils.ToWpfPoint(rect.TopLeft), WpfUtils.ToWpfPoint(rect.BottomRight));
            DrawRectangle(fillBrush, pen, wpfRect, cornerRadius);
        }
        /// <summary>
        /// Takes a bounding box and converts it to center and radii; e.g. x 10, y 20, width 40,
        /// height 30 gives center (30,35) and radii 20 and 15.
        /// </summary>
        public void DrawEllipse(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double x, double y, double width, double height) {
            Brush fillBrush = null;
            if(fillColor != null)
                fillBrush = CreateWpfSolidBrush(fillColor, fillOpacity);

            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor, penOpacity, penThickness);

            double radiusX = width / 2;
            double radiusY = height / 2;
            _Context.DrawEllipse(fillBrush, pen, new System.Windows.Point(x + radiusX, y + radiusY), radiusX, radiusY);
        }
        /// <summary>
        /// The center is fixed from x and y, while the radii are bound to EllipseGeometry
        /// properties; a null radius property leaves that radius at the geometry's default.
        /// </summary>
        public void DrawCircumference(ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double x, double y, DoubleProperty radiusX, DoubleProperty radiusY) {
            // The fill always exists, with its color built from Color.Zero.
            Brush fillBrush = CreateWpfSolidBrush(new ColorProperty(DevExpress.ZenmeRix.Platform.Drawing.Color.Zero));

            Pen pen = null;
            if(penColor != null)
                pen = CreateWpfPen(penColor, penOpacity, penThickness);

            var geometry = new System.Windows.Media.EllipseGeometry();
            geometry.Center = new System.Windows.Point(x, y);
            BindProperty<double>(radiusX, geometry, System.Windows.Media.EllipseGeometry.RadiusXProperty);
            BindProperty<double>(radiusY, geometry, System.Windows.Media.EllipseGeometry.RadiusYProperty);


            _Context.DrawGeometry(fillBrush, pen, geometry);
        }
        /// <summary>
        /// Copies the bitmap's pixels into a new BitmapSource at 96 dpi with the same format and
        /// palette, then draws it into rect; anything that does not convert to a BitmapSource draws
        /// nothing.
        /// </summary>
        public void DrawImage(Image image, Rect rect) {            
            if(image == null)
                return;            

            var wpfImage = image.ConvertTo<ImageSource>() as BitmapSource;
            if(wpfImage == null)
                return;

            double dpi = 96;
            int width = wpfImage.PixelWidth;
            int height = wpfImage.PixelHeight;
            // The stride is rounded up to whole bytes, so rows that end inside a byte still fit.
            // For example, width 10 at 32 bpp gives 40 bytes.
            int stride = (width * wpfImage.Format.BitsPerPixel + 7) / 8;
            byte[] data = new byte[stride * height];
            // Reads the whole image, since no source rectangle is given, starting at byte offset 0
            // of the buffer.
            wpfImage.CopyPixels(data, stride, 0);

            BitmapSource inImage = BitmapSource.Create(
               width, height, dpi, dpi, wpfImage.Format, wpfImage.Palette, data, stride);



            var wpfRect = rect.ConvertTo<System.Windows.Rect>();
            _Context.DrawImage(inImage, wpfRect);
        }
        /// <summary>
        /// Returns null for a null image, a source that is not a BitmapSource, or a rect whose
        /// integer form is empty; otherwise a new platform Image wrapping the cropped bitmap.
        /// </summary>
        public Image GetCroppedImage(Image image, Rect rect) {
            if(image == null)
                return null;

            var wpfImage = image.ConvertTo<ImageSource>() as BitmapSource;
            if(wpfImage == null)
                return null;

            var wpfRect = rect.ConvertTo<Int32Rect>();
            if(wpfRect.IsEmpty)
                return null;

            var croppedBitmap = new CroppedBitmap(wpfImage, wpfRect);
            return Image.ConvertFrom(croppedBitmap);
            
        }
        /// <summary>
        /// An empty source rect means draw the whole image; otherwise the image is cropped to
        /// srcRect and the crop is drawn through DrawImage(Image, Rect), so it is scaled into
        /// destRect.
        /// </summary>
        public void DrawImage(Image image, Rect destRect, Rect srcRect) {
            if(image == null)
                return;

            if(srcRect.IsEmpty) {
                DrawImage(image, destRect);
                return;
            }

            var wpfImage = image.ConvertTo<ImageSource>() as BitmapSource;
            if(wpfImage == null)
                return;

            // An empty integer rect stops drawing silently rather than passing an empty crop to
            // CroppedBitmap.
            var wpfRect = srcRect.ConvertTo<Int32Rect>();
            if(wpfRect.IsEmpty)
                return;

            var croppedBitmap = new CroppedBitmap(wpfImage, wpfRect);
            Image croppedCommonBitmap = Image.ConvertFrom(croppedBitmap);

            DrawImage(croppedCommonBitmap, destRect);
        }
        /// <summary>
        /// Without an opacity property the image is drawn directly; with one it is painted through
        /// an ImageBrush filling the rect with no outline, so the opacity binding can act on the
        /// brush.
        /// </summary>
        public void DrawImage(Image image, Rect rect, DoubleProperty imageOpacity) {
            if(image == null)
                return;

            var wpfImage = image.ConvertTo<ImageSource>();
            if(wpfImage == null)
                return;

            var wpfRect = rect.ConvertTo<System.Windows.Rect>();

            if(imageOpacity == null) {
                _Context.DrawImage(wpfImage, wpfRect);
                return;
            }

            var brash = new ImageBrush(wpfImage);
            {
                // The current value is set first, so the brush starts at the right opacity before
                // the binding is registered.
                brash.Opacity = imageOpacity.Value;
                BindProperty<double>(imageOpacity, brash, Brush.OpacityProperty);
            }
            _Context.DrawRectangle(brash, null, wpfRect);
        }
        /// <summary>
        /// Replaces the caller's image, through the ref parameter, with a new DrawingImage of the
        /// same width and height filled with one color; the old pixels are not copied, and a null
        /// or unconvertible image is left as it is.
        /// </summary>
        public void ClearImage(ColorProperty color, ref Image image) {
            if(image == null)
                return;

            var wpfImage = image.ConvertTo<ImageSource>();
            if(wpfImage == null)
                return;


            var wpfColor = color.Value.ConvertTo<Color>();
            var helper = new GeometryHelper();
            // The rectangle starts at the origin, so the new image's drawing covers exactly
            // 0..Width by 0..Height.
            RectangleGeometry geometry = helper.CreateRectangleGeometry(0, 0, image.Width, image.Height);
            
            var brush = new SolidColorBrush(wpfColor);
            var drawing = new System.Windows.Media.GeometryDrawing(brush, null, geometry);
            var drawingImage = new System.Windows.Media.DrawingImage(drawing);

            image = Image.ConvertFrom(drawingImage);
        }

        #region Selection Points Draw
        /// <summary>
        /// Adds a CornerShape child element whose corner point, both side lengths and stroke
        /// thickness are bound; a null corner point or side length draws nothing.
        /// </summary>
        public void DrawCorner(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty penOpacity, DoubleProperty sideLengthProperty, PointProperty cornerPointProperty) {
            if(cornerPointProperty == null || sideLengthProperty == null)
                return;

            // This is a brush, not a Pen; CornerShape receives it together with a separate
            // thickness value.
            var pen = CreateWpfSolidBrush(penColor, penOpacity);
            System.Windows.Point cornerPoint = cornerPointProperty.Value.ConvertTo<System.Windows.Point>();
            double sideLength = sideLengthProperty.Value;
            double thickness = penThickness.Value;

            var cornerShape = new CornerShape(cornerPoint, sideLength, direction, pen, thickness);


            BindProperty<System.Windows.Point>(cornerPointProperty, cornerShape, CornerShape.CornerPointProperty);
            // One side-length property drives both the width and the height, so the corner's arms
            // always stay equal.
            BindProperty<double>(sideLengthProperty, cornerShape, CornerShape.WidthCornerProperty);
            BindProperty<double>(sideLengthProperty, cornerShape, CornerShape.HeightCornerProperty);
            BindProperty<double>(penThickness, cornerShape, Shape.StrokeThicknessProperty);

            _VisualImpl.AddChild(cornerShape);
        }        
        /// <summary>
        /// Builds a CornerShape from values read once, with separate width and height; none of them
        /// is bound, so later property changes do not move or resize it.
        /// </summary>
        public void DrawSelectionBar(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty widthProperty, DoubleProperty heightProperty, PointProperty cornerPointProperty) {
            if(cornerPointProperty == null || widthProperty == null)
                return;            

            System.Windows.Point cornerPoint = cornerPointProperty.Value.ConvertTo<System.Windows.Point>();

            double width = widthProperty.Value;
            double height = heightProperty.Value;
            double thickness = penThickness.Value;
            var pen = CreateWpfSolidBrush(penColor);

            var cornerShape = new CornerShape(cornerPoint, width, height, direction, pen, thickness);

            _VisualImpl.AddChild(cornerShape);
        }
        #endregion

        /// <summary>
        /// The arrow is built at the origin with fixed colors, opacities and angle; its position
        /// comes only from the bindings set up in BindArrow, and a null start point or side length
        /// draws nothing.
        /// </summary>
        public void DrawArrow(ColorProperty fillColorProperty, ColorProperty borderColorProperty, double fillColorOpacity, double doubleColorOpacity, ConvertablePointProperty startPoint, DoubleProperty sideLength, double angle) {
            if(startPoint == null || sideLength == null)
                return;

            Color alphaFillColorProperty = fillColorProperty.Value.ConvertTo<Color>();
            Color alphaBorderColorProperty = borderColorProperty.Value.ConvertTo<Color>();

            ArrowShape arrowShape = new ArrowShape(new System.Windows.Point(0, 0), sideLength.Value, alphaFillColorProperty,
                alphaBorderColorProperty, fillColorOpacity, doubleColorOpacity, angle);

            // Disabled hit testing keeps the arrow from taking mouse input meant for what lies
            // beneath it.
            arrowShape.IsHitTestVisible = false;

            BindArrow(arrowShape, startPoint);
        }

        /// <summary>
        /// Wraps the arrow in its own Canvas and hands providers for that canvas's Canvas.Left and
        /// Canvas.Top to the start point as its X and Y value providers, then adds the canvas as a
        /// child.
        /// </summary>
        void BindArrow(ArrowShape arrowShape, ConvertablePointProperty startPoint) {
            var arrowWithCanvas = WrapShape(arrowShape);
            // Hit testing is switched off on the wrapper too, since the canvas would otherwise
            // take input on the arrow's behalf.
            arrowWithCanvas.IsHitTestVisible = false;
            

            var xProvider = new WpfPropertyValueProvider<double>(arrowWithCanvas, Canvas.LeftProperty);
            startPoint.RegisterXValueProvider(xProvider);

            
            var yProvider = new WpfPropertyValueProvider<double>(arrowWithCanvas, Canvas.TopProperty);
            startPoint.RegisterYValueProvider(yProvider);

            _VisualImpl.AddChild(arrowWithCanvas);
        }

        /// <summary>
        /// Puts the shape into a new Canvas, so the shape can be positioned by moving the canvas as
        /// a whole.
        /// </summary>
        Canvas WrapShape(Shape shape) {
            return new Canvas() { Children = { shape } };
        }

        /// <summary>
        /// Element-based rectangle: position comes from the Canvas.Left and Canvas.Top attached
        /// properties and size from Width and Height, all bound, so it follows later property
        /// changes; any null bound value draws nothing.
        /// </summary>
        public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, 
                    DoubleProperty left, DoubleProperty top, DoubleProperty width, DoubleProperty height) {
            if(left == null || top == null || width == null || height == null)
                return;            

            var rect = new Rectangle();
            BindProperty<double>(left, rect, Canvas.LeftProperty);
            BindProperty<double>(top, rect, Canvas.TopProperty);
            BindProperty<double>(width, rect, Rectangle.WidthProperty);
            BindProperty<double>(height, rect, Rectangle.HeightProperty);
            BindProperty<double>(penThickness, rect, Rectangle.StrokeThicknessProperty);

            // A null pen or fill color leaves the Rectangle without that brush, so the outline or
            // the interior is not painted.
            if(penColor != null)
                rect.Stroke = CreateWpfSolidBrush(penColor, penOpacity);
            if(fillColor != null)
                rect.Fill = CreateWpfSolidBrush(fillColor, fillOpacity);

            _VisualImpl.AddChild(rect);
        }
        /// <summary>
        /// Only UIElements are added as children; any other object is ignored without an error.
        /// </summary>
        public void DrawObject<TObject>(TObject obj) {
            UIElement element = obj as UIElement;
            if (element != null) _VisualImpl.AddChild(element);
        }

        public void OverlayText(string text, int lineNumber, int offset, ColorProperty textColor, bool bold)
        {
            throw new NotImplementedException("IDrawingSurface.OverlayText method is not implemented for WPF platform.");
        }
    }
}
