/*
 * Clears the whole stored image to one color, or to transparent when no color property is given,
 * using a Graphics made from that image; the Graphics passed to Draw is not used.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Image = System.Drawing.Image;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class ClearImageAction : DrawingAction {
		Image _Image;
		ColorProperty _Color;
		public ClearImageAction(Image image, ColorProperty color) {
			this._Image = image;
			this._Color = color;
		}
		public override void Draw(Graphics g) {
			Image image = _Image;
			System.Drawing.Color color = System.Drawing.Color.Transparent;
			if(_Color != null)
				color = GdiUtils.ToGdiColor(_Color.Value);
			Graphics c = System.Drawing.Graphics.FromImage(image);
			if(c == null)
				return;
			c.Clear(color);
			c.Dispose();
		}
	}
}
