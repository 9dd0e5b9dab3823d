// The marks previews draw over the editor's text (strike-through of text a change replaces, insert marks,
// highlights, arrows) as document adornments on the platform drawing API, the preview item base, the painter of a
// GDI path, the adornments shown in a view on their own (a group of previews, the range arrow) and the preview
// colours.
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Adornments {
	/// <summary>Follows a range of a view through the view's own geometry (when no drawing back-end binds it).</summary>
	public class ViewRangeFrame : IElementFrameWithRange {
		TextView _View;
		readonly SourceRange _Range;
		public ViewRangeFrame(TextView view, SourceRange range) {
			_View = view;
			_Range = range;
			NeedChecksInView = true;
		}
		public TextView TextView { get { return _View; } }
		public SourceRange Range { get { return _Range; } }
		public bool NeedChecksInView { get; set; }
		public ElementFrameGeometry CalculateGeometry() {
			return _View == null ? ElementFrameGeometry.Zero : _View.CalculateGeometry(_Range, Point.Zero, Point.Zero);
		}
		public IElementFrame GetBaseFrame() {
			return null;
		}
		public void CleanUp() {
			_View = null;
		}
	}

	/// <summary>A mark over a range of a document, drawn in each view from the geometry of the range there.</summary>
	public abstract class DocumentRangeAdornment : ITextViewAdornment {
		public SourceRange Range { get; set; }
		public Color FillColor { get; set; }
		public Color OutlineColor { get; set; }
		/// <summary>The range the view's frame follows.</summary>
		protected virtual SourceRange BindingRange { get { return Range; } }
		public virtual TextViewAdornment CreateTextViewAdornment(TextView view) {
			if (view == null)
				return null;
			BindingManager manager = DevExpress.SolriNex.Core.SolriNex.Adornments.BindingManager;
			IElementFrame frame = manager == null ? null : manager.CreateRangeBinding(view, BindingRange);
			if (frame == null)
				frame = new ViewRangeFrame(view, BindingRange);
			return new CodeViewAdornment(frame, this);
		}
		/// <summary>Draws the mark on the geometry of the range.</summary>
		protected internal abstract void Render(IDrawingSurface surface, ElementFrameGeometry geometry);
		protected static double LineHeight(ElementFrameGeometry geometry) {
			return geometry.StartRect.Height;
		}
		/// <summary>The end point as drawn: marks draw from their location (the start point) as the origin.</summary>
		protected static Point End(ElementFrameGeometry geometry) {
			return new Point(geometry.End.X - geometry.Start.X, geometry.End.Y - geometry.Start.Y);
		}
	}
	/// <summary>The adornment of a view that a document adornment makes: it draws its owner's mark.</summary>
	public class CodeViewAdornment : VisualObjectAdornment {
		readonly DocumentRangeAdornment _Adornment;
		public CodeViewAdornment(IElementFrame binding, DocumentRangeAdornment adornment) : base(string.Empty, binding) {
			_Adornment = adornment;
		}
		public override void Render(IDrawingSurface surface) {
			ElementFrameGeometry geometry = CalculateGeometry();
			if (geometry.IsZero)
				return;
			_Adornment.Render(surface, geometry);
		}
	}

	/// <summary>A line through the middle of the text a change replaces.</summary>
	public class StrikeThroughMark : DocumentRangeAdornment {
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			double middle = LineHeight(geometry) / 2;
			Point end = End(geometry);
			surface.DrawLine(FillColor, new DoubleProperty(2), new Point(0, middle), new Point(end.X, end.Y + middle));
		}
	}
	/// <summary>A line under the range.</summary>
	public class Underline : DocumentRangeAdornment {
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			double bottom = LineHeight(geometry) - 1;
			Point end = End(geometry);
			surface.DrawLine(FillColor, new Point(0, bottom), new Point(end.X, end.Y + bottom));
		}
	}
	/// <summary>A fill over the range, as a highlighter's stroke.</summary>
	public class BrushStrokeHighlighter : DocumentRangeAdornment {
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			Point end = End(geometry);
			surface.DrawRectangle(FillColor, FillColor, new Rect(0, 0, Math.Max(1, end.X), end.Y + LineHeight(geometry)));
		}
	}
	/// <summary>A caret-like triangle under the point where code is inserted.</summary>
	public class InsertSymbol : DocumentRangeAdornment {
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			double y = LineHeight(geometry);
			double side = Math.Max(3, LineHeight(geometry) / 4);
			surface.DrawPolygon(FillColor, FillColor, new Point[] { new Point(0, y - side), new Point(-side, y), new Point(side, y) });
		}
	}
	/// <summary>An arrow at the point, turned by its angle.</summary>
	public abstract class PointArrow : DocumentRangeAdornment {
		protected abstract double Angle { get; }
		protected void DrawArrow(IDrawingSurface surface, ElementFrameGeometry geometry, double angle) {
			surface.DrawArrow(FillColor, OutlineColor, 1, 1, new ConvertablePointProperty(new Point(0, LineHeight(geometry) / 2)), LineHeight(geometry) / 2, angle);
		}
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			DrawArrow(surface, geometry, Angle);
		}
	}
	public class Arrow90 : PointArrow {
		protected override double Angle { get { return 90; } }
	}
	public class Arrow180 : PointArrow {
		protected override double Angle { get { return 180; } }
	}
	/// <summary>Two arrows pointing away from each other: what swaps places.</summary>
	public class ReverseArrows : PointArrow {
		protected override double Angle { get { return 0; } }
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			DrawArrow(surface, geometry, 0);
			DrawArrow(surface, geometry, 180);
		}
	}
	public enum CurvedCodeArrowDirection { Up, Down }
	/// <summary>A curved arrow beside the range, from its start line to its end line (Up: the other way); Mirror puts it on the right.</summary>
	public class CurvedCodeArrow : DocumentRangeAdornment {
		public CurvedCodeArrowDirection Direction { get; set; }
		public bool Mirror { get; set; }
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			double middle = LineHeight(geometry) / 2;
			double bulge = Math.Max(8, 2 * geometry.StartRect.Width) * (Mirror ? 1 : -1);
			Point end = End(geometry);
			double x = Mirror ? Math.Max(geometry.Bounds.Width, end.X) : 0;
			Point top = new Point(x, middle);
			Point bottom = new Point(x, end.Y + middle);
			Point[] points = Direction == CurvedCodeArrowDirection.Down
				? new Point[] { top, new Point(x + bulge, top.Y), new Point(x + bulge, bottom.Y), bottom }
				: new Point[] { bottom, new Point(x + bulge, bottom.Y), new Point(x + bulge, top.Y), top };
			surface.DrawBezierLineWithArrowCap(OutlineColor, points);
		}
	}

	/// <summary>An adornment that views show on their own (not a decorator's): it makes its code view adornment in each.</summary>
	public abstract class SimpleViewAdornment : ITextViewAdornment {
		readonly List<CodeViewAdornment> _Shown = new List<CodeViewAdornment>();
		public Color FillColor { get; set; }
		protected abstract CodeViewAdornment CreateCodeViewAdornment(TextView textView);
		public TextViewAdornment CreateTextViewAdornment(TextView view) {
			CodeViewAdornment adornment = CreateCodeViewAdornment(view);
			if (adornment != null)
				_Shown.Add(adornment);
			return adornment;
		}
		/// <summary>Draws it anew in the views that show it.</summary>
		public void Invalidate() {
			foreach (CodeViewAdornment adornment in _Shown.ToArray()) {
				TextView view = adornment.TextView;
				AdornmentsHost host = view == null ? null : view.GetAdornmentsHost();
				if (host == null) {
					_Shown.Remove(adornment);
					continue;
				}
				host.Remove(adornment);
				_Shown.Remove(adornment);
				TextViewAdornment fresh = CreateTextViewAdornment(view);
				if (fresh != null)
					host.Add(fresh);
			}
		}
	}
}

namespace DevExpress.ZenmeRix.Platform.Adornments {
	using DevExpress.ZenmeRix.Adornments;
	/// <summary>A curved arrow from one range to another (from the first's start to the second's).</summary>
	public class RangeArrowDocAdornment : DocumentRangeAdornment {
		readonly SourceRange _StartRange;
		readonly SourceRange _EndRange;
		public RangeArrowDocAdornment(SourceRange startRange, SourceRange endRange, Color color) {
			_StartRange = startRange;
			_EndRange = endRange;
			Range = new SourceRange(startRange.Start, endRange.Start);
			FillColor = color;
			OutlineColor = color;
		}
		protected internal override void Render(IDrawingSurface surface, ElementFrameGeometry geometry) {
			double middle = LineHeight(geometry) / 2;
			Point to = End(geometry);
			double bulge = -Math.Max(8, 2 * geometry.StartRect.Width);
			double x = Math.Min(0, to.X) + bulge;
			surface.DrawBezierLineWithArrowCap(FillColor, new Point[] { new Point(0, middle), new Point(x, middle), new Point(x, to.Y + middle), new Point(to.X, to.Y + middle) });
		}

	}
}

namespace DevExpress.SolriNex.Core {
	using DevExpress.ZenmeRix.Adornments;
	/// <summary>Previews shown together in views: added to a view at once and taken out of all at once.</summary>
	public class SimpleViewAdornmentGroup {
		readonly List<ITextViewAdornment> _Previews = new List<ITextViewAdornment>();
		readonly List<TextViewAdornment> _Shown = new List<TextViewAdornment>();
		public void AddPreview(ITextViewAdornment preview) {
			if (preview != null)
				_Previews.Add(preview);
		}
		/// <summary>Shows the group's previews in the view.</summary>
		public void Add(TextView view) {
			if (view == null)
				return;
			AdornmentsHost host = view.GetAdornmentsHost();
			if (host == null)
				return;
			foreach (ITextViewAdornment preview in _Previews) {
				TextViewAdornment adornment = preview.CreateTextViewAdornment(view);
				if (adornment == null)
					continue;
				host.Add(adornment);
				_Shown.Add(adornment);
			}
		}
		/// <summary>Takes the previews out of every view and forgets them.</summary>
		public void Clear() {
			foreach (TextViewAdornment adornment in _Shown) {
				TextView view = adornment.TextView;
				AdornmentsHost host = view == null ? null : view.GetAdornmentsHost();
				if (host != null)
					host.Remove(adornment);
			}
			_Shown.Clear();
			_Previews.Clear();
		}
	}
	/// <summary>The strike-through as a preview mark too: its colour as the platform's, and its mark in each view.</summary>
	public partial class StrikeThrough : ITextViewAdornment {
		public DevExpress.ZenmeRix.Platform.Drawing.Color FillColor {
			get { return DevExpress.ZenmeRix.Platform.Drawing.Color.FromArgb(Color.A, Color.R, Color.G, Color.B); }
			set { Color = System.Drawing.Color.FromArgb(value.A, value.R, value.G, value.B); }
		}
		public TextViewAdornment CreateTextViewAdornment(TextView view) {
			StrikeThroughMark mark = new StrikeThroughMark();
			mark.Range = Range;
			mark.FillColor = FillColor;
			return mark.CreateTextViewAdornment(view);
		}
	}
	/// <summary>Paints a path on a GDI view's graphics: filled, then outlined.</summary>
	public class GdiPathPainter {
		public GdiPathPainter(System.Drawing.Drawing2D.GraphicsPath path, System.Drawing.Color fillColor, System.Drawing.Color outlineColor) {
			Path = path;
			FillColor = fillColor;
			OutlineColor = outlineColor;
		}
		public System.Drawing.Drawing2D.GraphicsPath Path { get; private set; }
		public System.Drawing.Color FillColor { get; private set; }
		public System.Drawing.Color OutlineColor { get; private set; }
		public void Paint(System.Drawing.Graphics graphics) {
			if (graphics == null || Path == null)
				return;
			if (!FillColor.IsEmpty)
				using (System.Drawing.Brush brush = new System.Drawing.SolidBrush(FillColor))
					graphics.FillPath(brush, Path);
			if (!OutlineColor.IsEmpty)
				using (System.Drawing.Pen pen = new System.Drawing.Pen(OutlineColor))
					graphics.DrawPath(pen, Path);
		}
	}
	/// <summary>A mark a preview shows over a range: as an adornment of each view, or painted on a GDI view.</summary>
	public abstract class PreviewItem {
		protected PreviewItem(DrawPreviewItems kind, SourceRange range, System.Drawing.Color color)
			: this(kind, range, color, System.Drawing.Color.Empty) {
		}
		protected PreviewItem(DrawPreviewItems kind, SourceRange range, System.Drawing.Color color, System.Drawing.Color outlineColor) {
			Kind = kind;
			Range = range;
			Color = color;
			OutlineColor = outlineColor;
		}
		public DrawPreviewItems Kind { get; private set; }
		public SourceRange Range { get; private set; }
		public System.Drawing.Color Color { get; private set; }
		public System.Drawing.Color OutlineColor { get; private set; }
		protected static DevExpress.ZenmeRix.Platform.Drawing.Color ToZenmeRixColor(System.Drawing.Color color) {
			return DevExpress.ZenmeRix.Platform.Drawing.Color.FromArgb(color.A, color.R, color.G, color.B);
		}
		public abstract ITextViewAdornment CreatePreviewAdornment();
		internal abstract GdiPathPainter CreateGdiPainter(TextView textView);
	}
}

namespace DevExpress.ZenmeRix.Constants {
	/// <summary>The colours of the preview marks.</summary>
	public static class PreviewColors {
		public static readonly System.Drawing.Color ArrowFill = System.Drawing.Color.FromArgb(190, 255, 210, 90);
		public static readonly System.Drawing.Color ArrowOutline = System.Drawing.Color.FromArgb(255, 160, 110, 0);
		public static readonly System.Drawing.Color ReverseArrowsFill = System.Drawing.Color.FromArgb(190, 120, 200, 255);
		public static readonly System.Drawing.Color ReverseArrowsOutline = System.Drawing.Color.FromArgb(255, 20, 90, 170);
		public static readonly System.Drawing.Color ChangeCode = System.Drawing.Color.FromArgb(90, 255, 230, 0);
		public static readonly System.Drawing.Color Underline = System.Drawing.Color.FromArgb(255, 0, 128, 255);
		public static readonly System.Drawing.Color InsertSymbol = System.Drawing.Color.FromArgb(255, 0, 160, 0);
		public static readonly System.Drawing.Color StrikeThrough = System.Drawing.Color.FromArgb(255, 220, 0, 0);
	}
}

namespace DevExpress.Utils {
	/// <summary>The controls' colour helper, which the preview files alias and do not call.</summary>
	public static class DXColor {
	}
}
