/*
 * Draws arrows with GDI+ as filled, outlined polygons. Each Shape owns one closed GraphicsPath
 * built from at least three points and draws it anti-aliased, then restores the caller's smoothing
 * mode. ShapeCollection groups shapes so they can be moved, rotated, recolored, measured and drawn
 * together, and it disposes their paths. ArrowShape lays out a spike, two pointers and an end
 * triangle along a horizontal line from a start point, fades each later part, and then rotates the
 * whole group about that start point.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;

using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Helpers;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Shapes;

using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Color = System.Drawing.Color;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Shapes {
    /// <summary>
    /// Subclasses must call CreatePath, normally from their constructor, before Transform, Draw or
    /// GetBounds use the path.
    /// </summary>
    internal class Shape : IDisposable {
        private Color _FillColor;
        private Color _BorderColor;
        private GraphicsPath _Path;
        private bool _WasDisposed;
        /// <summary>
        /// Holds the smoothing mode found on the Graphics the last time ChangeSmoothingMode ran;
        /// RestoreSmoothingMode puts it back.
        /// </summary>
        private SmoothingMode _SavedMode;

        internal Shape(Color fillColor, Color borderColor) {
            _FillColor = fillColor;
            _BorderColor = borderColor;
        }

        /// <summary>
        /// Converts each platform Point to PointF and delegates, so the three-point minimum is
        /// checked in the PointF overload.
        /// </summary>
        protected void CreatePath(params Point[] points) {
            int count = points.Length;
            PointF[] f = new PointF[count];
            for (int i = 0; i < count; i++) {
                f[i] = Point.ConvertTo<PointF>(points[i]);
            }
            CreatePath(f);
        }

        protected void CreatePath(params PointF[] points) {
            if (points.Length < 3) {
                throw new ArgumentException("At least three points must be specified in the Shape constructor.");
            }

            // The type bytes follow GDI+ path point types: the first point starts a figure, the
            // others are line segments, and the 0x80 flag on the last point closes the figure back
            // to the start.
            byte[] types = new byte[points.Length];
            for (int i = 0; i < points.Length; i++) {
                if (i == 0)
                    types[i] = 0; // starting point on its own
                else if (i == points.Length - 1)
                    types[i] = 0x01 | 0x80; // ending point, line
                else
                    types[i] = 0x01; // line
            }
            // Any earlier path is released first, so calling CreatePath again replaces the outline
            // and the old GraphicsPath is disposed.
            DisposePath();
            _Path = new GraphicsPath(points, types);
        }

        /// <summary>
        /// Takes flat x,y pairs; for example 0,0, 10,0, 5,8 gives the triangle (0,0), (10,0),
        /// (5,8). Fewer than six values or an odd count throws.
        /// </summary>
        protected void CreatePath(params int[] coordinates) {
            if (coordinates.Length < 6) {
                throw new ArgumentException("At least three coordinate pairs must be specified in the Shape constructor.");
            }

            if (coordinates.Length % 2 == 1) {
                throw new ArgumentException("Coordinates must be in pairs (expecting an even number of coordinate integers) in the Shape constructor.");
            }

            // create point array from coordinates
            PointF[] path = new PointF[coordinates.Length / 2];

            for (int i = 0,j = 0; i < coordinates.Length - 1; i += 2,j++) {
                path[j] = new PointF(coordinates[i], coordinates[i + 1]);
            } 
            CreatePath(path); 
        }

        protected void AntiAlias(Graphics g) {
            ChangeSmoothingMode(g, SmoothingMode.AntiAlias);
        }

        /// <summary>
        /// The current mode is recorded even when it already matches, so RestoreSmoothingMode then
        /// has nothing to undo.
        /// </summary>
        protected void ChangeSmoothingMode(Graphics g, SmoothingMode mode) {
            _SavedMode = g.SmoothingMode;
            if (_SavedMode == mode) return;
            g.SmoothingMode = mode;
        }

        protected void RestoreSmoothingMode(Graphics g) {
            if (_SavedMode == g.SmoothingMode) return;
            g.SmoothingMode = _SavedMode;
        }

        void DisposePath() {
            if (_Path != null) {
                _Path.Dispose();
                _Path = null;
            }
        }

        /// <summary>
        /// If releasing the path throws, the shape stays marked as not disposed and the exception
        /// propagates.
        /// </summary>
        public void Dispose() {
            try {
                DisposePath();
                _WasDisposed = true;
            }
            catch {
                _WasDisposed = false; throw;
            }
        }

        public bool IsDisposed() {
            return _WasDisposed;
        }

        /// <summary>
        /// Applies the matrix to the path points in place, so repeated calls add up.
        /// </summary>
        public void Transform(Matrix matrix) {
            _Path.Transform(matrix);
        }

        /// <summary>
        /// Fills and then outlines the same path, so the border sits on top of the fill; the brush
        /// and pen are disposed on each call, and the smoothing mode is restored even if drawing
        /// throws.
        /// </summary>
        public void Draw(Graphics graphics) {
            AntiAlias(graphics);
            try {
                using (Brush fillBrush = new SolidBrush(_FillColor)) {
                    graphics.FillPath(fillBrush, _Path);
                }
                using (Pen borderPen = new Pen(_BorderColor)) {
                    graphics.DrawPath(borderPen, _Path);
                }
            }
            finally {
                RestoreSmoothingMode(graphics);
            }
        }

        /// <summary>
        /// Returns the bounds of the path as currently transformed, without any pen width.
        /// </summary>
        public RectangleF GetBounds() {
            return _Path.GetBounds();
        }

        public Color FillColor {
            get {
                return _FillColor;
            }

            set {
                if (_FillColor == value) return;
                _FillColor = value;
            }
        }

        public Color BorderColor {
            get {
                return _BorderColor;
            }

            set {
                if (_BorderColor == value) return;
                _BorderColor = value;
            }
        }
    }

    /// <summary>
    /// One pointer section of an arrow, outlined from ShapeHelper coordinates computed from a start
    /// point and a height.
    /// </summary>
    internal class ArrowPointer : Shape {
        public ArrowPointer(PointProperty startCoordinate, DoubleProperty height, Color fillColor, Color borderColor)
            : base(fillColor,borderColor) {           

            CalculateArrowPointer(
                startCoordinate.Value,
                (float)height.Value);                
        }

        void CalculateArrowPointer(Point startCoordinate, float height) {
            CreatePath(ShapeHelper.GetPointerShapeCoordinates(startCoordinate, height));
        }
    }

    /// <summary>
    /// Shapes are stored untyped in the CollectionBase list and cast back on indexing;
    /// StartPosition is the reference point that MoveTo measures its offsets from.
    /// </summary>
    internal class ShapeCollection : System.Collections.CollectionBase, IDisposable {

        private float _LastX;
        private float _LastY;        

        /// <summary>
        /// The finalizer runs the same cleanup as Dispose and releases each shape that is not yet
        /// disposed.
        /// </summary>
        ~ShapeCollection() {
            Dispose(false);            
        }

        /// <summary>
        /// Skips shapes that are already disposed and then empties the list, so a second call finds
        /// nothing to do.
        /// </summary>
        private void Dispose(bool disposing) {
            for (int i = 0; i < this.Count; i++) {
                if (this[i].IsDisposed() == false)
                    this[i].Dispose();
            }
            Clear();
        }

        public int Add(Shape aShape) {
            return InnerList.Add(aShape);
        }

        public void Insert(int index, Shape aShape) {
            InnerList.Insert(index, aShape);
        }

        public void Remove(Shape aShape) {
            InnerList.Remove(aShape);
        }

        /// <summary>
        /// Compares by reference, since Shape defines no equality of its own.
        /// </summary>
        public Shape Find(Shape aShape) {
            foreach (Shape shape in List) {
                if (shape == aShape)
                    return shape;
            }

            return null;
        }

        public bool Contains(Shape aShape) {
            return !(Find(aShape) == null);
        }       

        public Shape this[int aIndex] { get { return (Shape)InnerList[aIndex]; } }

        /// <summary>
        /// Setting this only changes the reference point; no shape moves.
        /// </summary>
        public PointF StartPosition {
            get { return new PointF(_LastX, _LastY); }
            set {
                _LastX = value.X;
                _LastY = value.Y;
            }
        }

        public void Dispose() {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        public void Transform(Matrix matrix) {
            foreach (Shape shape in List) {
                shape.Transform(matrix);
            }
        }

        /// <summary>
        /// Moves by the difference from the last position: with last position (10,20),
        /// MoveTo(15,18) translates every shape by (5,-2) and makes (15,18) the new reference.
        /// </summary>
        public void MoveTo(float x, float y) {
            float offsetX = x - _LastX;
            float offsetY = y - _LastY;
            _LastX = x;
            _LastY = y;
            Matrix m = new Matrix();
            m.Translate(offsetX, offsetY);
            Transform(m);
        }

        public void Draw(Graphics graphics) {
            foreach (Shape shape in List) {
                shape.Draw(graphics);
            }
        }

        /// <summary>
        /// Unions the bounds of all shapes and pads each side by 6. Shapes spanning x 10..50 and y
        /// 5..25 give Rect(4,-1,52,32), and an empty collection gives Rect(-6,-6,12,12).
        /// </summary>
        public Rect GetBounds() {
            float top = 0f, bottom = 0f, left = 0f, right = 0f;
            bool firstTime = true;
            RectangleF r;
            foreach (Shape shape in List) {
                r = shape.GetBounds();
                if (firstTime) {
                    firstTime = false;
                    top = r.Top;
                    bottom = r.Bottom;
                    left = r.Left;
                    right = r.Right;
                }
                else {
                    top = Math.Min(r.Top, top);
                    bottom = Math.Max(r.Bottom, bottom);
                    left = Math.Min(r.Left, left);
                    right = Math.Max(r.Right, right);
                }
            }
            float margin = 6;
            return new Rect(left - margin, top - margin, right - left + 2 * margin, bottom - top + 2 * margin);
        }

        #region Coloring Methods
        public void SetFillColor(Color fillColor) {
            foreach (Shape shape in List) {
                shape.FillColor = fillColor;
            }
        }

        public void SetBorderColor(Color borderColor) {
            foreach (Shape shape in List) {
                shape.BorderColor = borderColor;
            }
        }

        /// <summary>
        /// Alpha is clamped to 0..255 and replaces the blended color's own alpha.
        /// </summary>
        public void SpreadBorderColor(Color startColor, Color stopColor, int opacity) {
            if (opacity < 0)
                opacity = 0;
            else if (opacity > 255)
                opacity = 255;            
            // Each shape gets a percent that steps evenly by index, for example 0, 50 and 100 for
            // three shapes; a lone shape gets 100.
            for (int i = 0; i < Count; i++) {
                byte percent;
                if (Count == 1)
                    percent = 100;
                else
                    percent = (byte)Math.Round(100d * i / (Count - 1));
                this[i].BorderColor = Color.FromArgb(opacity, GdiUtils.Blend(stopColor, startColor, percent));
            }
        }

        public void SpreadBorderColor(Color startColor, Color stopColor) {
            SpreadBorderColor(startColor, stopColor, 255);
        }       

        /// <summary>
        /// Spreads fill colors by index in the same way that SpreadBorderColor spreads border
        /// colors.
        /// </summary>
        public void SpreadFillColor(Color startColor, Color stopColor, int opacity) {
            if (opacity < 0)
                opacity = 0;
            else if (opacity > 255)
                opacity = 255;            
            for(int i=0; i<Count; i++) {
                byte percent;
                if (Count == 1)
                    percent = 100;
                else
                    percent = (byte)Math.Round(100d * i / (Count - 1));
                this[i].FillColor = Color.FromArgb(opacity, GdiUtils.Blend(stopColor, startColor, percent));
            }
        }

        public void SpreadFillColor(Color startColor, Color stopColor) {
            SpreadFillColor(startColor, stopColor, 255);
        }
        #endregion
    }

    /// <summary>
    /// Lays the arrow out along the positive x axis from the start point and then rotates the
    /// group, so the angle alone sets the direction.
    /// </summary>
    internal class ArrowShape : ShapeCollection {

        public ArrowShape(PointProperty startCoordinate,
            DoubleProperty sideLength, double angle,
            Color fillColor, Color borderColor,
            double fillOpacity, double borderOpacity) {

            // Opacity must start from 0.0 to 1.0
            fillColor = ColorHelper.SetOpacity(fillOpacity, fillColor);
            // Opacities are fractions of full alpha, and the ArrowSpike keeps these colors
            // unchanged.
            borderColor = ColorHelper.SetOpacity(borderOpacity, borderColor);

            // Spike of an arrow            
            Add(new ArrowSpike(startCoordinate, sideLength, fillColor, borderColor));

            // pointers
            double x = startCoordinate.X;
            double y = startCoordinate.Y;
            double m = sideLength.Value;
            // With side length m, n = 2m/3 is both the pointer height and the spacing; for m = 30,
            // n = 20, so the pointers start at x+50 and x+70 and the triangle at x+90.
            double n = m * 2 / 3;
            Point p = new Point(new Coordinate(x + m + n), new Coordinate(y));
            DoubleProperty pointerHeightProperty = new DoubleProperty(n);
            // The pointers use half the alpha and the triangle half again, so 255 becomes 127 and
            // then 63.
            fillColor = ColorHelper.ReduceOpacity(fillColor);
            borderColor = ColorHelper.ReduceOpacity(borderColor);
            Add(new ArrowPointer(new PointProperty(p), pointerHeightProperty, fillColor, borderColor));
            p = new Point(new Coordinate(x + m + 2 * n), new Coordinate(y));
            Add(new ArrowPointer(new PointProperty(p), pointerHeightProperty, fillColor, borderColor));

            // triangle at end of arrow
            p = new Point(new Coordinate(x + m + 3 * n), new Coordinate(y));
            fillColor = ColorHelper.ReduceOpacity(fillColor);
            borderColor = ColorHelper.ReduceOpacity(borderColor);
            Add(new ArrowTriangle(new PointProperty(p), pointerHeightProperty, fillColor, borderColor));
           
            // rotate
            Rotate((float)angle, new PointF((float)x, (float)y));
        }

        /// <summary>
        /// Rotates every shape by angle degrees about startPoint, which ArrowShape passes as its
        /// start coordinate.
        /// </summary>
        public void Rotate(float angle, PointF startPoint) {
            Matrix m = new Matrix();
            m.RotateAt(angle, startPoint);
            Transform(m);
        }
    }

    /// <summary>
    /// The first part of an arrow, placed at its start point and outlined from ShapeHelper
    /// coordinates for the given side length.
    /// </summary>
    internal class ArrowSpike : Shape {
        public ArrowSpike(PointProperty startCoordinate, DoubleProperty sideLength, Color fillColor, Color borderColor)
            : base(fillColor, borderColor) {

            CalculateSpike(
                startCoordinate.Value,
                (float)sideLength.Value);
        }

        void CalculateSpike(Point startCoordinate, float sideLength) {
            CreatePath(ShapeHelper.GetSpikeShapeCoordinates(startCoordinate, sideLength));
        }
    }

    /// <summary>
    /// The last part of an arrow, outlined from ShapeHelper coordinates for a start point and
    /// height.
    /// </summary>
    internal class ArrowTriangle : Shape {
        public ArrowTriangle(PointProperty startCoordinate, DoubleProperty height, Color fillColor, Color borderColor)
            : base(fillColor, borderColor) {
            
            CalculateArrowTriangle(
                startCoordinate.Value,
                (float)height.Value);                
        }

        void CalculateArrowTriangle(Point startCoordinate, float height) {
            CreatePath(ShapeHelper.GetArrowTriangleCoordinates(startCoordinate, height));
        }

    }
}
