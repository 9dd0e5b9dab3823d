/*
 * Draws a copy of an image into a destination rect, optionally from a source rect given in pixels,
 * and optionally at reduced opacity. The opacity is read on every draw. When it is not 1, a faded
 * copy is produced and cached along with the opacity it was made for, so repeated draws at the
 * same opacity reuse that copy.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using System.Drawing.Imaging;
using Image = System.Drawing.Image;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawImageAction : DrawingAction {
		Image _Image;
		RectangleF _Rect;
		RectangleF _SrcRect;
		DoubleProperty _ImageOpacity;
		double _CachedOpacity;
		Image _CachedImage;
		public DrawImageAction(Image image, RectangleF rect) : this(image, rect, null) {
		}
		public DrawImageAction(Image image, RectangleF rect, DoubleProperty imageOpacity) : this(image, rect, RectangleF.Empty, imageOpacity) {
		}
		public DrawImageAction(Image image, RectangleF rect, RectangleF srcRect) : this(image, rect, srcRect, null){
		}
		public DrawImageAction(Image image, RectangleF rect, RectangleF srcRect, DoubleProperty imageOpacity) {
			// The image is cloned, so later changes to the caller's image do not reach this
			// action.
			this._Image = (Image)image.Clone();
			this._Rect = rect;
			_SrcRect = srcRect;
			_ImageOpacity = imageOpacity;
		}
		public override void Draw(System.Drawing.Graphics g) {
			Image image = _Image;
			double imageOpacity = 1;
			if(_ImageOpacity != null)
				imageOpacity = _ImageOpacity.Value;
			if(imageOpacity != 1)
				image = SetImageOpacity(image, imageOpacity);
			// An empty source rect means the whole image is drawn.
			if(_SrcRect.IsEmpty) {
				g.DrawImage(image, _Rect);
				return;
			}
			g.DrawImage(image, _Rect, _SrcRect, GraphicsUnit.Pixel);
		}
		public override Rect GetBounds(Size size) {
			// With or without a source rect, the reported area is the destination rect.
			return Rect.ConvertFrom(_Rect);
		}
		/// <summary>
		/// Setting Matrix33, the alpha factor, multiplies each pixel's alpha by the opacity, so 0.5
		/// roughly halves it. The cache starts with opacity 0 and no image, so the first call
		/// always builds one.
		/// </summary>
		Image SetImageOpacity(Image image, double opacity) {
			if(opacity == _CachedOpacity && _CachedImage != null)
				return _CachedImage;
			Bitmap rz = new Bitmap(image.Width, image.Height);
			using(Graphics g = Graphics.FromImage(rz)) {
				ColorMatrix matrix = new ColorMatrix();
				matrix.Matrix33 = (float) opacity;
				using(ImageAttributes attributes = new ImageAttributes()) {
					attributes.SetColorMatrix(matrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap);
					g.DrawImage(image, new Rectangle(0, 0, rz.Width, rz.Height), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, attributes);
				}
			}
			_CachedImage = rz;
			_CachedOpacity = opacity;
			return rz;
		}
	}
}
