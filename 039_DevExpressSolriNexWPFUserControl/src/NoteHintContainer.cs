using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls {
	/// <summary>
	/// Where a note hint stands from its target: Up is above it, its arrow pointing down.
	/// </summary>
	public enum NoteHintPosition {
		Up,
		Down,
		Left,
		Right
	}

	/// <summary>
	/// The balloon of a note hint: a rounded box round the content with an arrow on the side that
	/// faces the target.
	/// </summary>
	public class NoteHintContainer : ContentControl {
		public static readonly DependencyProperty StrokeProperty = DependencyProperty.Register("Stroke", typeof(Brush), typeof(NoteHintContainer),
			new FrameworkPropertyMetadata(null, FrameworkPropertyMetadataOptions.AffectsRender));
		public static readonly DependencyProperty StrokeThicknessProperty = DependencyProperty.Register("StrokeThickness", typeof(double), typeof(NoteHintContainer),
			new FrameworkPropertyMetadata(1d, FrameworkPropertyMetadataOptions.AffectsRender));
		/// <summary>
		/// The arrow's length at scale 1; its base is as wide as it is long.
		/// </summary>
		const double BaseArrowLength = 20;
		NoteHintPosition _Position;
		double _HintOffset;
		double _CornerRadius;
		double _ArrowScale = 1;
		double _ArrowOffsetRatio;
		static NoteHintContainer() {
			DefaultStyleKeyProperty.OverrideMetadata(typeof(NoteHintContainer), new FrameworkPropertyMetadata(typeof(NoteHintContainer)));
		}
		/// <summary>
		/// hintOffset is the gap between the arrow and the target; arrowOffsetRatio places the arrow
		/// along its side (0.2 is a fifth of the way from the left or top).
		/// </summary>
		public void Init(NoteHintPosition position, double hintOffset, double cornerRadius, double arrowScale, double arrowOffsetRatio) {
			_Position = position;
			_HintOffset = hintOffset;
			_CornerRadius = cornerRadius;
			_ArrowScale = arrowScale;
			_ArrowOffsetRatio = arrowOffsetRatio;
			double arrow = ArrowLength, inner = cornerRadius;
			Padding = new Thickness(inner + (position == NoteHintPosition.Right ? arrow : 0), inner + (position == NoteHintPosition.Down ? arrow : 0),
				inner + (position == NoteHintPosition.Left ? arrow : 0), inner + (position == NoteHintPosition.Up ? arrow : 0));
			InvalidateVisual();
		}
		double ArrowLength {
			get { return BaseArrowLength * _ArrowScale; }
		}
		Rect GetBoxRect() {
			double arrow = ArrowLength, width = ActualWidth, height = ActualHeight;
			switch(_Position) {
				case NoteHintPosition.Up: return new Rect(0, 0, width, Math.Max(0, height - arrow));
				case NoteHintPosition.Down: return new Rect(0, arrow, width, Math.Max(0, height - arrow));
				case NoteHintPosition.Left: return new Rect(0, 0, Math.Max(0, width - arrow), height);
				default: return new Rect(arrow, 0, Math.Max(0, width - arrow), height);
			}
		}
		Point GetArrowTip() {
			double width = ActualWidth, height = ActualHeight;
			switch(_Position) {
				case NoteHintPosition.Up: return new Point(width * _ArrowOffsetRatio, height);
				case NoteHintPosition.Down: return new Point(width * _ArrowOffsetRatio, 0);
				case NoteHintPosition.Left: return new Point(width, height * _ArrowOffsetRatio);
				default: return new Point(0, height * _ArrowOffsetRatio);
			}
		}
		/// <summary>
		/// The point, in this container, that the target's edge must meet: the arrow's tip moved
		/// on by the hint offset.
		/// </summary>
		public Point ArrowTargetLocation {
			get {
				Point tip = GetArrowTip();
				switch(_Position) {
					case NoteHintPosition.Up: return new Point(tip.X, tip.Y + _HintOffset);
					case NoteHintPosition.Down: return new Point(tip.X, tip.Y - _HintOffset);
					case NoteHintPosition.Left: return new Point(tip.X + _HintOffset, tip.Y);
					default: return new Point(tip.X - _HintOffset, tip.Y);
				}
			}
		}
		Geometry GetArrowGeometry() {
			Point tip = GetArrowTip();
			double arrow = ArrowLength, half = arrow / 2;
			bool vertical = _Position == NoteHintPosition.Up || _Position == NoteHintPosition.Down;
			double direction = (_Position == NoteHintPosition.Up || _Position == NoteHintPosition.Left) ? -1 : 1;
			// The base lies one arrow length back from the tip, into the box.
			Point baseCenter = vertical ? new Point(tip.X, tip.Y + direction * arrow) : new Point(tip.X + direction * arrow, tip.Y);
			StreamGeometry geometry = new StreamGeometry();
			using(StreamGeometryContext context = geometry.Open()) {
				context.BeginFigure(tip, true, true);
				context.LineTo(vertical ? new Point(baseCenter.X - half, baseCenter.Y) : new Point(baseCenter.X, baseCenter.Y - half), true, false);
				context.LineTo(vertical ? new Point(baseCenter.X + half, baseCenter.Y) : new Point(baseCenter.X, baseCenter.Y + half), true, false);
			}
			return geometry;
		}
		protected override void OnRender(DrawingContext drawingContext) {
			base.OnRender(drawingContext);
			Geometry box = new RectangleGeometry(GetBoxRect(), _CornerRadius, _CornerRadius);
			Geometry balloon = new CombinedGeometry(GeometryCombineMode.Union, box, GetArrowGeometry());
			Pen pen = Stroke != null ? new Pen(Stroke, StrokeThickness) : null;
			drawingContext.DrawGeometry(Background, pen, balloon);
		}
		public Brush Stroke {
			get { return (Brush)GetValue(StrokeProperty); }
			set { SetValue(StrokeProperty, value); }
		}
		public double StrokeThickness {
			get { return (double)GetValue(StrokeThicknessProperty); }
			set { SetValue(StrokeThicknessProperty, value); }
		}
	}
}
