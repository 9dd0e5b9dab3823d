/*
 * Converts between the platform's drawing types and System.Drawing or Windows Forms types, and
 * builds GDI+ pens and brushes from platform colours. Casts to integer types truncate, and opacity
 * is folded into the colour's alpha. Cursors are mapped by name, using reflection in one direction
 * and enum parsing in the other, with Default as the fallback. Callers own the returned Pen and
 * Brush objects, which are IDisposable.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Drawing2D;
using System.Reflection;

using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	public static class GdiUtils {
		public static DashStyle ToDashStyle(LineStyle lineStyle) {
			switch (lineStyle)
			{
				case LineStyle.Solid:
					return DashStyle.Solid;
				case LineStyle.Dashed:
					return DashStyle.Dash;
				case LineStyle.DashDot:
					return DashStyle.DashDot;
				case LineStyle.DashDotDot:
					return DashStyle.DashDotDot;
				case LineStyle.Dotted:
					return DashStyle.Dot;
				// Unknown styles fall back to solid.
				default:
					return DashStyle.Solid;
			}
		}
		public static System.Drawing.Color ToGdiColor(Color color) {
			return System.Drawing.Color.FromArgb((int)color.A, (int)color.R, (int)color.G, (int)color.B);
		}
		public static Color FromGdiColor(System.Drawing.Color color) {
			return Color.FromArgb(color.A, color.R, color.G, color.B);
		}
		public static Point FromGdiPoint(System.Drawing.Point point) {
			return new Point(point.X, point.Y);
		}
		public static Point FromGdiPointF(System.Drawing.PointF point) {
			return new Point(point.X, point.Y);
		}
		public static Rect FromGdiRectangle(System.Drawing.Rectangle rect) {
			return new Rect(rect.X, rect.Y, rect.Width, rect.Height);
		}
		public static object FromGdiRectangleF(System.Drawing.RectangleF rect) {
			return new Rect(rect.X, rect.Y, rect.Width, rect.Height);
		}
		public static System.Drawing.Point ToGdiPoint(Point point) {
			// Casts truncate toward zero. For example, (2.7, -1.5) becomes (2, -1).
			return new System.Drawing.Point((int)point.X, (int)point.Y);
		}
		public static System.Drawing.PointF ToGdiPointF(Point point) {
			return new System.Drawing.PointF((float)point.X, (float)point.Y);
		}
		public static System.Drawing.Rectangle ToGdiRectangle(Rect rect) {
			// An empty rect maps to Rectangle.Empty instead of having its fields cast.
			if(rect.IsEmpty) return System.Drawing.Rectangle.Empty;
			return new System.Drawing.Rectangle((int)rect.X, (int)rect.Y, (int)rect.Width, (int)rect.Height);
		}
		public static object ToGdiRectangleF(Rect rect) {
			return new System.Drawing.RectangleF((float)rect.X, (float)rect.Y, (float)rect.Width, (float)rect.Height);
		}
		public static System.Drawing.PointF[] ToGdiPointsF(IEnumerable<Point> points) {
			List<System.Drawing.PointF> list = new List<System.Drawing.PointF>();
			foreach(var p in points)
				list.Add(ToGdiPointF(p));
			return list.ToArray();
		}
		public static System.Drawing.Point[] ToGdiPoints(IEnumerable<Point> points) {
			List<System.Drawing.Point> list = new List<System.Drawing.Point>();
			foreach(var p in points)
				list.Add(ToGdiPoint(p));
			return list.ToArray();
		}
		public static System.Drawing.Pen CreateGdiPen(Color color) {
			System.Drawing.Color c = ToGdiColor(color);
			System.Drawing.Pen pen = new System.Drawing.Pen(c);
			return pen;
		}
		public static System.Drawing.Pen CreateGdiPen(ColorProperty color, DoubleProperty opacity, DoubleProperty thickness) {
			System.Drawing.Pen pen = null;
			// A null colour property yields a null pen. Without a thickness, the pen keeps GDI+'s
			// default width of 1.
			if(color == null) return pen;
			Color c = GetColor(color, opacity);
			pen = CreateGdiPen(c);
			if(thickness != null)
				pen.Width = (float)thickness.Value;
			return pen;
		}
		public static System.Drawing.Pen CreateGdiPen(Color color, double thickness) {
			return CreateGdiPen(color, thickness, LineStyle.Solid);
		}
		public static System.Drawing.Pen CreateGdiPen(Color color, double thickness, LineStyle lineStyle) {
			System.Drawing.Color c = ToGdiColor(color);
			DashStyle dashStyle =  ToDashStyle(lineStyle);
			return new System.Drawing.Pen(c, (float)thickness) { DashStyle = dashStyle };
		}
		public static Color GetColor(ColorProperty color, DoubleProperty opacity) {
			// Without an opacity, the colour's own value is returned.
			if(opacity != null) {
				return GetOpacityColor(color.Value, opacity.Value);
			}
			return color.Value;
		}
		public static Color GetOpacityColor(Color color, double opacity) {
			// Opacity is capped at 1, and alpha becomes (int)(255 × opacity). For example, 0.5
			// gives 127.
			if(opacity > 1.0d)
				opacity = 1.0d;
			return Color.FromArgb((int)(255* opacity), color);
		}
		public static System.Drawing.SolidBrush CreateGdiSolidBrush(Color color) {
			System.Drawing.Color c = ToGdiColor(color);
			return new System.Drawing.SolidBrush(c);
		}
		public static System.Drawing.Brush CreateGdiSolidBrush(Color color, double opacity) {
			Color c = GetOpacityColor(color, opacity);
			return CreateGdiSolidBrush(c);
		}
		public static System.Drawing.Brush CreateGdiGradientBrush(Rect rect, Color startColor, Color endColor) {  
			System.Drawing.Rectangle gr = ToGdiRectangle(rect);
			System.Drawing.Color startC = ToGdiColor(startColor);
			System.Drawing.Color endC = ToGdiColor(endColor);
			// The gradient runs horizontally across the truncated integer rect.
			return new System.Drawing.Drawing2D.LinearGradientBrush(gr, startC, endC, System.Drawing.Drawing2D.LinearGradientMode.Horizontal);
		}
		public static System.Drawing.Brush CreateGdiGradientBrush(Rect rect, Color startColor, Color endColor, double opacity) {
			return CreateGdiGradientBrush(rect, GetOpacityColor(startColor, opacity), GetOpacityColor(endColor, opacity));
		}
		public static System.Windows.Forms.Cursor ToGdiCursor(Cursor cursor) {
			try {
				Type type = typeof(System.Windows.Forms.Cursors);
				// Looks up the static Cursors property whose name equals the enum value's name. A
				// missing property, a missing getter or any exception yields Cursors.Default.
				PropertyInfo prop = type.GetProperty(cursor.ToString());
				if(prop == null) return System.Windows.Forms.Cursors.Default;
				MethodInfo setMethod = prop.GetGetMethod();
				if(setMethod == null)
					return System.Windows.Forms.Cursors.Default;
				return setMethod.Invoke(null, null) as System.Windows.Forms.Cursor;
			}
			catch { 
				return System.Windows.Forms.Cursors.Default; 
			}
		}
		public static Cursor FromGdiCursor(System.Windows.Forms.Cursor src) {
			try {
				string value = src.ToString();
				if(string.IsNullOrEmpty(value)) return Cursor.Default;
				// A Windows Forms cursor prints as "[Cursor: Name]". Stripping the brackets and
				// prefix leaves the name to parse. Names that are not enum members fall back to
				// Default.
				value = value.Replace("[Cursor:", "").Replace("]", "").Trim();
				return (Cursor)Enum.Parse(typeof(Cursor), value);
			}
			catch { return Cursor.Default; }
		}
		public static Image FromGdiImage(System.Drawing.Image image) {
			if(image == null) return null;
			return new Image(image);
		}
		public static System.Drawing.Image ToGdiImage(Image image) {
			// Null in gives null out.
			if(image == null) return null;
			return image.GetSpecificImage<System.Drawing.Image>() as System.Drawing.Image;
		}
		public static System.Drawing.Color Blend(System.Drawing.Color aColor1, System.Drawing.Color aColor2,
			byte aPercentOfColor1) {
			// The percentage is capped at 100, and the result is opaque. For example, red channels
			// of 200 and 100 at 30% give (30 × 200 + 70 × 100) / 100 = 130.
			if(aPercentOfColor1 > 100)
				aPercentOfColor1 = 100;
			int aRed1 = (int)aColor1.R, aGreen1 = (int)aColor1.G, aBlue1 = (int)aColor1.B;
			int aRed2 = (int)aColor2.R, aGreen2 = (int)aColor2.G, aBlue2 = (int)aColor2.B;
			int Coefficient = 100 - aPercentOfColor1;
			return System.Drawing.Color.FromArgb(
				(aPercentOfColor1 * aRed1 + Coefficient * aRed2) / 100,
				(aPercentOfColor1 * aGreen1 + Coefficient * aGreen2) / 100,
				(aPercentOfColor1 * aBlue1 + Coefficient * aBlue2) / 100
				);
		}
		public static System.Drawing.Color Blend(System.Drawing.Color aColor1, System.Drawing.Color aColor2) {
			// Mixes the two colours equally.
			return Blend(aColor1, aColor2, 50);
		}
	}
}
