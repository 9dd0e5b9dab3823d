/*
 * Draws an open two-segment corner mark: a line from a start point to CornerPoint and on to an end
 * point. Both outer points are picked by CornerDirection and offset from CornerPoint by
 * WidthCorner and HeightCorner. All four values are dependency properties that trigger
 * re-rendering, and DefiningGeometry builds a new frozen StreamGeometry from them on each read.
 * OnRender wraps the base rendering in guidelines so the stroke lines up with device pixels.
 * CornerDirection.Unknown is the default and makes geometry building throw, so a real direction
 * must be set before the shape renders.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Shapes;
using System.Windows.Controls;
using CornerDirection = DevExpress.ZenmeRix.Platform.Drawing.CornerDirection;
namespace DevExpress.ZenmeRix.Platform.Wpf {
	public sealed class CornerShape : Shape {
		public static readonly DependencyProperty CornerPointProperty = DependencyProperty.Register("CornerPoint", typeof(Point), typeof(CornerShape),
		new FrameworkPropertyMetadata(new Point(0.0, 0.0), FrameworkPropertyMetadataOptions.AffectsRender));
		public static readonly DependencyProperty HeightCornerProperty = DependencyProperty.Register("HeightLength", typeof(double), typeof(CornerShape),
		new FrameworkPropertyMetadata(0.0, FrameworkPropertyMetadataOptions.AffectsRender));
		public static readonly DependencyProperty WidthCornerProperty = DependencyProperty.Register("WidthCorner", typeof(double), typeof(CornerShape),
		new FrameworkPropertyMetadata(0.0, FrameworkPropertyMetadataOptions.AffectsRender));
		public static readonly DependencyProperty CornerDirectionProperty = DependencyProperty.Register("CornerDirection", typeof(CornerDirection), typeof(CornerShape),
		new FrameworkPropertyMetadata(CornerDirection.Unknown, FrameworkPropertyMetadataOptions.AffectsRender));
		public Point CornerPoint {
			get { return (Point)GetValue(CornerPointProperty); }
			set { SetValue(CornerPointProperty, value); }
		}
		public double WidthCorner {
			get { return (double)GetValue(WidthCornerProperty); }
			set { SetValue(WidthCornerProperty, value); }
		}
		public double HeightCorner {
			get { return (double)GetValue(HeightCornerProperty); }
			set { SetValue(HeightCornerProperty, value); }
		}
		public CornerDirection CornerDirection {
			get { return (CornerDirection)GetValue(CornerDirectionProperty); }
			set { SetValue(CornerDirectionProperty, value); }
		}
		public CornerShape(Point cornerPoint, double width, double height, CornerDirection cornerDirection, Brush stroke, double strokeThickness) {
			CornerPoint = cornerPoint;
			WidthCorner = width;
			HeightCorner = height;
			CornerDirection = cornerDirection;
			Stroke = stroke;
			StrokeThickness = strokeThickness;
		}
		/// <summary>
		/// Square corner: both arms get sideLength.
		/// </summary>
		public CornerShape(Point cornerPoint, double sideLength, CornerDirection cornerDirection, Brush stroke, double strokeThickness) : this(cornerPoint, sideLength, sideLength, cornerDirection, stroke, strokeThickness) { }
		System.Windows.Media.Geometry GetGeometry() {
			// Refuses to draw with the default direction; the exception surfaces when WPF reads
			// DefiningGeometry.
			if(CornerDirection == CornerDirection.Unknown)
				throw new InvalidOperationException();
			StreamGeometry g = new StreamGeometry();
			g.FillRule = FillRule.EvenOdd;
			using(StreamGeometryContext context = g.Open()) {
				// The figure is open (isClosed is false), so only the two arms are stroked and no
				// edge joins the start and end points.
				context.BeginFigure(GetStartPoint(), true, false);
				context.LineTo(CornerPoint, true, true);
				context.LineTo(GetEndPoint(), true, true);
			}
			g.Freeze();
			return g;
		}
		/// <summary>
		/// Start points by direction: Left gives (x, y+HeightCorner), TopLeft and BottomRight give
		/// (x-WidthCorner, y), and TopRight gives (x+WidthCorner, y). Any other value gives (0,0).
		/// </summary>
		Point GetStartPoint() {
			var cornerDirection = CornerDirection;
			var heightCorner = HeightCorner;
			var widthCorner = WidthCorner;
			var x = CornerPoint.X;
			var y = CornerPoint.Y;
			switch(cornerDirection) {
				case CornerDirection.Left:
					return new Point(x, y + heightCorner);	
				case CornerDirection.TopLeft:
				case CornerDirection.BottomRight:
					return new Point(x - widthCorner, y);	
				case CornerDirection.TopRight:
					return new Point(x + widthCorner, y);		
				default:
					return new Point();
			}
		}
		/// <summary>
		/// End points: Left gives (x+WidthCorner, y), TopLeft gives (x, y+HeightCorner), and
		/// BottomRight and TopRight give (x, y-HeightCorner). Example: TopRight at (10,10) with
		/// both sizes 5 runs from (15,10) to (10,10) to (10,5).
		/// </summary>
		Point GetEndPoint() {
			CornerDirection cornerDirection = CornerDirection;
			var heightCorner = HeightCorner;
			var widthCorner = WidthCorner;
			var x = CornerPoint.X;
			var y = CornerPoint.Y;
			switch (cornerDirection) {
				case CornerDirection.Left:
					return new Point(x + widthCorner, y);
				case CornerDirection.TopLeft:
					return new Point(x, y + heightCorner);
				case CornerDirection.BottomRight:
				case CornerDirection.TopRight:
					return new Point(x, y - heightCorner);
				default:
					return new Point();
			}
		}
		protected override void OnRender(DrawingContext drawingContext) {
			// Guidelines at the start and corner coordinates, each shifted by half the pen width,
			// snap the stroke to pixel boundaries; the end point is not added.
			double halfPenWidth = StrokeThickness / 2;
			GuidelineSet guidelines = null;
			guidelines = new GuidelineSet();			
			Point startPoint = GetStartPoint();
			Point endPoint = CornerPoint;
			guidelines.GuidelinesX.Add(startPoint.X + halfPenWidth);
			guidelines.GuidelinesX.Add(endPoint.X + halfPenWidth);
			guidelines.GuidelinesY.Add(startPoint.Y + halfPenWidth);
			guidelines.GuidelinesY.Add(endPoint.Y + halfPenWidth);
			drawingContext.PushGuidelineSet(guidelines);
			base.OnRender(drawingContext);
			// Pop undoes PushGuidelineSet so that later drawing on this context is not snapped to
			// these guidelines.
			if(guidelines != null)
				drawingContext.Pop();
		}
		protected override System.Windows.Media.Geometry DefiningGeometry {
			get { return GetGeometry(); }
		}
	}
}
