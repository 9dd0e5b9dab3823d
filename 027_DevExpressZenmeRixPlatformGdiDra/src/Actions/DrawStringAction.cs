using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
using FontStyle = DevExpress.ZenmeRix.Platform.Drawing.FontStyle;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	/// <summary>
	/// Text at a point, or laid out in a rectangle: there it is cut off with an ellipsis unless it
	/// wraps. A rectangle of zero size stands for its top-left point.
	/// </summary>
	class DrawStringAction : DrawingAction {
		string _Text;
		string _FontName;
		float _EmSize;
		FontStyle _Style;
		ColorProperty _Color;
		Rect _Rect;
		bool _UseDisplayFormat;
		bool _WrapText;
		public DrawStringAction(string text, string fontName, float emSize, FontStyle style, ColorProperty color, Point point, bool useDisplayFormat)
			: this(text, fontName, emSize, style, color, new Rect(point, Size.Zero), useDisplayFormat) {
		}
		public DrawStringAction(string text, string fontName, float emSize, FontStyle style, ColorProperty color, Rect rect, bool useDisplayFormat)
			: this(text, fontName, emSize, style, color, rect, useDisplayFormat, false) {
		}
		public DrawStringAction(string text, string fontName, float emSize, FontStyle style, ColorProperty color, Rect rect, bool useDisplayFormat, bool wrapText) {
			_Text = text;
			_FontName = fontName;
			_EmSize = emSize;
			_Style = style;
			_Color = color;
			_Rect = rect;
			_UseDisplayFormat = useDisplayFormat;
			_WrapText = wrapText;
		}
		bool AtPoint {
			get { return _Rect.Size.IsZero; }
		}
		Font CreateFont() {
			System.Drawing.FontStyle style = System.Drawing.FontStyle.Regular;
			if((_Style & FontStyle.Bold) == FontStyle.Bold)
				style |= System.Drawing.FontStyle.Bold;
			if((_Style & FontStyle.Italic) == FontStyle.Italic)
				style |= System.Drawing.FontStyle.Italic;
			// The size is in points, as the editor's fonts are.
			return new Font(_FontName, _EmSize, style);
		}
		/// <summary>
		/// The display format lays text out as the editor does: no padding around it, trailing
		/// spaces kept.
		/// </summary>
		StringFormat CreateFormat() {
			StringFormat format;
			if(_UseDisplayFormat) {
				format = (StringFormat)StringFormat.GenericTypographic.Clone();
				format.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces;
			}
			else
				format = new StringFormat();
			if(!AtPoint && !_WrapText) {
				format.FormatFlags |= StringFormatFlags.NoWrap;
				format.Trimming = StringTrimming.EllipsisCharacter;
			}
			return format;
		}
		public override void Draw(System.Drawing.Graphics g) {
			// A missing color draws black, as the WPF back-end's default brush does.
			System.Drawing.Color color = _Color != null ? GdiUtils.ToGdiColor(_Color.Value) : System.Drawing.Color.Black;
			using(Font font = CreateFont())
			using(Brush brush = new SolidBrush(color))
			using(StringFormat format = CreateFormat()) {
				if(AtPoint)
					g.DrawString(_Text, font, brush, GdiUtils.ToGdiPointF(_Rect.Location), format);
				else
					g.DrawString(_Text, font, brush, (RectangleF)GdiUtils.ToGdiRectangleF(_Rect), format);
			}
		}
		/// <summary>
		/// Text at a point covers its measured size there; text in a rectangle covers the rectangle.
		/// </summary>
		public override Rect GetBounds(Size size) {
			if(!AtPoint)
				return _Rect;
			using(Bitmap bitmap = new Bitmap(1, 1))
			using(Graphics g = Graphics.FromImage(bitmap))
			using(Font font = CreateFont())
			using(StringFormat format = CreateFormat()) {
				SizeF textSize = g.MeasureString(_Text, font, PointF.Empty, format);
				return new Rect(_Rect.Location, new Size(textSize.Width, textSize.Height));
			}
		}
	}
}
