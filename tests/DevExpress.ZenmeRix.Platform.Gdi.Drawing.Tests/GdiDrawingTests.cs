/*
 * Exercises the GDI implementation of the platform drawing layer. The static constructor
 * initializes PlatformEngine with the GDI assembly before any test runs. Surfaces are made over
 * the Graphics of a white bitmap, and results are checked by sampling pixels against color
 * thresholds. Listener records the invalidations a visual object host sends, Box is a 10 by 10
 * visual object filled through a bindable ColorProperty, and View captures overlay text passed
 * through a surface.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;
using Xunit;
using Color = DevExpress.ZenmeRix.Platform.Drawing.Color;
using Image = DevExpress.ZenmeRix.Platform.Drawing.Image;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
using FontStyle = DevExpress.ZenmeRix.Platform.Drawing.FontStyle;

public class GdiDrawingTests {
	static readonly Color Red = Color.FromArgb(255, 255, 0, 0);
	static readonly Color Blue = Color.FromArgb(255, 0, 0, 255);

	static GdiDrawingTests() {
		PlatformEngine.Initialize(typeof(GdiUtils).Assembly);
	}

	static Bitmap WhiteBitmap(int width, int height) {
		Bitmap bitmap = new Bitmap(width, height);
		using(Graphics g = Graphics.FromImage(bitmap))
			g.Clear(System.Drawing.Color.White);
		return bitmap;
	}

	static IDrawingSurface SurfaceOn(Bitmap bitmap) {
		return PlatformEngine.CreateDrawingSurface<Graphics>(Graphics.FromImage(bitmap));
	}

	/// <summary>
	/// These thresholds accept blended pixels; IsWhite alone demands an exact match, for places
	/// nothing should touch.
	/// </summary>
	static bool IsRed(System.Drawing.Color c) { return c.R > 200 && c.G < 60 && c.B < 60; }
	static bool IsBlue(System.Drawing.Color c) { return c.B > 200 && c.R < 60 && c.G < 60; }
	static bool IsWhite(System.Drawing.Color c) { return c.R == 255 && c.G == 255 && c.B == 255; }

	class Listener : Control, IInvalidationListener {
		public List<Rect> Invalidated = new List<Rect>();
		/// <summary>
		/// The parameterless invalidate is recorded as Rect.Empty to tell it apart from a bounded
		/// one.
		/// </summary>
		void IInvalidationListener.Invalidate() { Invalidated.Add(Rect.Empty); }
		public void Invalidate(Rect bounds) { Invalidated.Add(bounds); }
	}

	class Box : IVisualObject {
		public ColorProperty Fill = new ColorProperty(Blue);
		/// <summary>
		/// Draws at its own origin; the host places it at the point it was added with.
		/// </summary>
		public void Render(IDrawingSurface surface) { surface.DrawRectangle(Fill, null, new Rect(0, 0, 10, 10)); }
		public Size GetSize() { return new Size(10, 10); }
		public bool IsOutsideViewBounds() { return false; }
		public void SetClipRegions(IClipRegionValidator validator) { }
	}

	class View : IOverlayTextProvider {
		public string Text; public int Line; public int Offset; public Color Color;
		public void OverlayText(string text, int lineNumber, int offset, Color textColor, bool bold) {
			Text = text; Line = lineNumber; Offset = offset; Color = textColor;
		}
	}

	[Fact]
	public void SurfaceOverGraphicsPaintsLinePolygonGradientEllipseAndText() {
		using(Bitmap bitmap = WhiteBitmap(160, 100)) {
			using(IDrawingSurface surface = SurfaceOn(bitmap)) {
				surface.DrawLine(Red, new DoubleProperty(3), new Point(0, 5), new Point(159, 5));
				surface.DrawPolygon(Blue, null, new[] { new Point(10, 20), new Point(40, 20), new Point(10, 50) });
				surface.DrawRectangle(Red, Blue, null, new Rect(50, 20, 40, 30));
				surface.DrawEllipse(Red, null, null, null, null, 100, 20, 30, 30);
				surface.DrawString("WWWW", "DejaVu Sans", 12, FontStyle.Bold, (ColorProperty)Blue, new Rect(10, 60, 140, 30));
			}
			Assert.True(IsRed(bitmap.GetPixel(80, 5)));
			Assert.True(IsWhite(bitmap.GetPixel(80, 9)));
			// (14, 24) lies inside the triangle. (38, 48) lies past its long side, where x + y =
			// 86 exceeds the 60 of the edge from (40, 20) to (10, 50).
			Assert.True(IsBlue(bitmap.GetPixel(14, 24)));
			Assert.True(IsWhite(bitmap.GetPixel(38, 48)));
			System.Drawing.Color left = bitmap.GetPixel(51, 35), right = bitmap.GetPixel(88, 35);
			// Drawn with Red then Blue, the rectangle shades from red near its left edge to blue
			// near its right.
			Assert.True(left.R > left.B && right.B > right.R);
			Assert.True(IsRed(bitmap.GetPixel(115, 35)));
			// The ellipse's box spans 100..130 by 20..50. Its centre (115, 35) is red, while the
			// corner pixel (101, 21) lies outside the circle.
			Assert.True(IsWhite(bitmap.GetPixel(101, 21)));
			int blueText = 0;
			for(int x = 10; x < 150; x++)
				for(int y = 60; y < 90; y++)
					if(bitmap.GetPixel(x, y).B > 150 && bitmap.GetPixel(x, y).R < 100) blueText++;
			Assert.True(blueText > 30);
		}
	}

	[Fact]
	public void SurfaceIsChosenByTheContextsStaticTypeAndOverlayTextGoesToTheView() {
		using(Bitmap bitmap = WhiteBitmap(10, 10)) {
			Graphics g = Graphics.FromImage(bitmap);
			// The generic type argument picks the surface, not the object's runtime type, so
			// object gives null even for a Graphics.
			Assert.Null(PlatformEngine.CreateDrawingSurface<object>(g));
			View view = new View();
			using(IDrawingSurface surface = PlatformEngine.CreateDrawingSurface<GdiDrawingSurfaceContext>(new GdiDrawingSurfaceContext(g, view)))
				surface.OverlayText("int", 3, 7, Blue, true);
			Assert.Equal("int", view.Text);
			Assert.Equal(3, view.Line);
			Assert.Equal(7, view.Offset);
			Assert.Equal(Blue, view.Color);
		}
	}

	[Fact]
	public void HostDrawsItsObjectsAtTheirLocationAndForgetsRemovedOnes() {
		Assert.Null(PlatformEngine.CreateVisualObjectHost<object>(new object()));
		Listener listener = new Listener();
		IVisualObjectHost host = PlatformEngine.CreateVisualObjectHost<Listener>(listener);
		Box box = new Box();
		host.Add(new Point(30, 20), box);
		// Adding the box invalidates its bounds: its 10 by 10 size placed at the added point.
		Assert.Equal(new Rect(30, 20, 10, 10), listener.Invalidated[0]);
		using(Bitmap bitmap = WhiteBitmap(60, 40)) {
			using(IDrawingSurface surface = SurfaceOn(bitmap))
				host.Render(surface, new Rect(0, 0, 60, 40));
			Assert.True(IsBlue(bitmap.GetPixel(35, 25)));
			Assert.True(IsWhite(bitmap.GetPixel(5, 5)));
			Assert.True(IsWhite(bitmap.GetPixel(45, 25)));
		}
		using(Bitmap bitmap = WhiteBitmap(60, 40)) {
			using(IDrawingSurface surface = SurfaceOn(bitmap))
				host.Render(surface, new Rect(0, 0, 20, 10));
			Assert.True(IsWhite(bitmap.GetPixel(35, 25)));
		}
		host.Remove(box);
		Assert.False(host.Contains(box));
		Assert.Equal(0, host.Count);
	}

	[Fact]
	public void ChangingABoundPropertyInvalidatesTheObjectAndRepaintsIt() {
		Listener listener = new Listener();
		IVisualObjectHost host = PlatformEngine.CreateVisualObjectHost<Listener>(listener);
		Box box = new Box();
		host.Add(new Point(5, 5), box);
		listener.Invalidated.Clear();
		box.Fill.Value = Red;
		// Setting the bound value invalidates the box's bounds exactly once.
		Assert.Equal(new[] { new Rect(5, 5, 10, 10) }, listener.Invalidated);
		using(Bitmap bitmap = WhiteBitmap(20, 20)) {
			using(IDrawingSurface surface = SurfaceOn(bitmap))
				host.Render(surface);
			Assert.True(IsRed(bitmap.GetPixel(10, 10)));
		}
	}

	[Fact]
	public void PlatformValuesConvertToGdiAndBack() {
		// Fractional parts are dropped: 1.7 becomes 1 and 3.9 becomes 3.
		Assert.Equal(new Rectangle(1, 2, 3, 4), new Rect(1.7, 2.2, 3.9, 4).ConvertTo<Rectangle>());
		Assert.Equal(Rectangle.Empty, Rect.ConvertTo<Rectangle>(Rect.Empty));
		Assert.Equal(new Rect(1, 2, 3, 4), Rect.ConvertFrom(new RectangleF(1, 2, 3, 4)));
		Color color = (Color)PlatformEngine.Convert<System.Drawing.Color>(System.Drawing.Color.FromArgb(10, 20, 30, 40));
		Assert.Equal(new byte[] { 10, 20, 30, 40 }, new[] { color.A, color.R, color.G, color.B });
		Assert.Equal(System.Drawing.Color.FromArgb(10, 20, 30, 40), color.ConvertTo<System.Drawing.Color>());
		using(Bitmap bitmap = WhiteBitmap(20, 10)) {
			bitmap.SetPixel(12, 3, System.Drawing.Color.Red);
			Image image = Image.ConvertFrom(bitmap);
			Assert.Same(bitmap, image.ConvertTo<Bitmap>());
			Assert.Equal(20, image.Width);
			using(IDrawingSurface surface = SurfaceOn(new Bitmap(1, 1))) {
				Bitmap cropped = surface.GetCroppedImage(image, new Rect(10, 2, 5, 4)).ConvertTo<Bitmap>();
				Assert.Equal(new System.Drawing.Size(5, 4), cropped.Size);
				// The crop origin (10, 2) maps the red pixel at (12, 3) to (2, 1).
				Assert.True(IsRed(cropped.GetPixel(2, 1)));
			}
		}
	}

	[Fact]
	public void ArrowStartsAtItsPointAndTurnsByItsAngle() {
		using(Bitmap straight = WhiteBitmap(80, 80))
		using(Bitmap turned = WhiteBitmap(80, 80)) {
			using(IDrawingSurface surface = SurfaceOn(straight))
				surface.DrawArrow(Red, Red, 1, 1, new ConvertablePointProperty(new Point(20, 40)), new DoubleProperty(12), 0);
			using(IDrawingSurface surface = SurfaceOn(turned))
				surface.DrawArrow(Red, Red, 1, 1, new ConvertablePointProperty(new Point(20, 40)), new DoubleProperty(12), 90);
			// At angle 0 the arrow of length 12 runs right from (20, 40) and reaches x 28. At 90
			// it runs down instead, since y grows downward, and reaches y 48. Nothing is drawn
			// behind the start, at x 10.
			Assert.True(IsRed(straight.GetPixel(28, 40)));
			Assert.True(IsWhite(straight.GetPixel(20, 48)));
			Assert.True(IsRed(turned.GetPixel(20, 48)));
			Assert.True(IsWhite(turned.GetPixel(28, 40)));
			Assert.True(IsWhite(straight.GetPixel(10, 40)));
		}
	}
}
