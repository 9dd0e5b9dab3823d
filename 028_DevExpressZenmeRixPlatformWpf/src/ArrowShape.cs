/*
 * Draws an arrow as one WPF shape: a spike figure at SpikePoint, followed to its right by two
 * pointer figures and a closing triangle, all on SpikePoint's horizontal line. The whole arrow is
 * rotated about SpikePoint by the given angle. The constructor fixes the side length, the angle,
 * both brushes and the rotation. DefiningGeometry rebuilds the figures from SpikePoint and the
 * side length every time it is read.
 */
namespace DevExpress.ZenmeRix.Platform.Wpf {
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Shapes;
	using DevExpress.ZenmeRix.Platform.Wpf.Shapes;
	public sealed class ArrowShape : Shape {
		/// <summary>
		/// AffectsRender makes WPF redraw when SpikePoint changes, and the redraw reads
		/// DefiningGeometry again.
		/// </summary>
		public static readonly DependencyProperty SpikePointProperty = DependencyProperty.Register("SpikePoint", typeof(Point), typeof(ArrowShape),
		new FrameworkPropertyMetadata(new Point(0.0, 0.0), FrameworkPropertyMetadataOptions.AffectsRender));
		double _Angle = 0;
		double _SideLength = 12;
		public Point SpikePoint {
			get { return (Point)GetValue(SpikePointProperty); }
			set { SetValue(SpikePointProperty, value); }
		}		
		public ArrowShape(Point spikePoint, double sideLength, System.Windows.Media.Color fillColor, 
				System.Windows.Media.Color borderColor, double fillColorOpacity, double borderColorOpacity, double angle) {
			SpikePoint = spikePoint;			
			_SideLength = sideLength;
			_Angle = angle;
			Fill = GetBrush(fillColor, fillColorOpacity);
			Stroke = GetBrush(borderColor, borderColorOpacity);
			RenderTransform = new RotateTransform(_Angle, SpikePoint.X, SpikePoint.Y);
		}  
		System.Windows.Media.Brush GetBrush(System.Windows.Media.Color color, double opacity) {
			color = WpfShapeHelper.SetOpacity(opacity, color);
			// The gradient runs left to right in relative coordinates: the color at the full given
			// opacity on the left fades to a quarter of that opacity on the right, so 0.8 becomes
			// 0.2.
			return new LinearGradientBrush() { 
				GradientStops = { 
				new GradientStop(color, 0.0),
				new GradientStop(WpfShapeHelper.SetOpacity(opacity / 4.0, color), 1.0)}, 
				StartPoint = new Point(0, 1), EndPoint = new Point(1, 1)
			};
		}
		void InternalDrawGeometry(PathGeometry context) {			
			PathFigure figure = WpfShapeHelper.CreateSpikeFigure(SpikePoint, (float)_SideLength);
			context.Figures.Add(figure);	
			// Pointer figures are two thirds of the side. With a side of 12 they are 8 wide, the
			// two pointers start at X+20 and X+28, and the triangle starts at X+36.
			double pointerSide = _SideLength * 2 / 3;
			var startPoint = new Point(SpikePoint.X + _SideLength + pointerSide, SpikePoint.Y);
			figure = WpfShapeHelper.CreatePointerFigure(startPoint, (float)pointerSide);
			context.Figures.Add(figure);
			startPoint = new Point(SpikePoint.X + _SideLength + 2 * pointerSide, SpikePoint.Y);
			figure = WpfShapeHelper.CreatePointerFigure(startPoint, (float)pointerSide);
			context.Figures.Add(figure);
			startPoint = new Point(SpikePoint.X + _SideLength + 3 * pointerSide, SpikePoint.Y);
			figure = WpfShapeHelper.CreateArrowTriangleFigure(startPoint, (float)pointerSide);
			context.Figures.Add(figure);
		}
		protected override System.Windows.Media.Geometry DefiningGeometry {
			get {
				PathGeometry g = new PathGeometry();
				// With EvenOdd, a region covered by two overlapping figures is left unfilled.
				g.FillRule = FillRule.EvenOdd;
				InternalDrawGeometry(g);
				g.Freeze();
				return g;
			}
		}
	}	
}
