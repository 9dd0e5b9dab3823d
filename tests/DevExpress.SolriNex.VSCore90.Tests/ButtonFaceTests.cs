/*
 * Gives a Standard-bar button a 4×4 red face whose top-left pixel is transparent, then reads Face
 * and Mask back through MenuButton90. The size and colour survive. The mask comes back white where
 * the face was transparent and black where it was opaque, although the mask passed in was a blank
 * bitmap.
 */
using System.Drawing;
using System.Drawing.Imaging;
using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.VSCore;
using Xunit;

namespace DevExpress.SolriNex.VSCore90.Tests {
	public class ButtonFaceTests {
		[Fact]
		public void AButtonsFaceAndMaskAreReadBackAsTheHostHasThem() {
			using (AddIn addIn = new AddIn()) {
				MenuButton90 button = (MenuButton90)Manager.Menus.Bars["Standard"].AddButton();
				Bitmap face = new Bitmap(4, 4, PixelFormat.Format32bppArgb);
				using (Graphics graphics = Graphics.FromImage(face))
					graphics.Clear(Color.Red);
				face.SetPixel(0, 0, Color.Transparent);
				button.SetFace(face, new Bitmap(4, 4));

				Bitmap readFace = button.Face, readMask = button.Mask;

				Assert.Equal(new Size(4, 4), readFace.Size);
				Assert.Equal(Color.Red.ToArgb(), readFace.GetPixel(2, 3).ToArgb());
				// (0, 0) is the transparent pixel and (2, 3) an opaque red one.
				Assert.Equal(Color.White.ToArgb(), readMask.GetPixel(0, 0).ToArgb());
				Assert.Equal(Color.Black.ToArgb(), readMask.GetPixel(2, 3).ToArgb());
			}
		}
	}
}
