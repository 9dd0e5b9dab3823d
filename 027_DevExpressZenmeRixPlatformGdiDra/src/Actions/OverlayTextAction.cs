/*
 * Writes text at a line and offset, in the given color and weight, through the context's overlay
 * text provider instead of painting. Its Graphics Draw does nothing, and its bounds stay empty.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class OverlayTextAction : DrawingAction {
		string _Text;
		ColorProperty _TextColor;
		int _Line;
		int _Offset;
		bool _Bold;
		public OverlayTextAction(string text, ColorProperty textColor, int line, int offset, bool bold) {
			_Text = text;
			this._TextColor = textColor;
			_Line = line;
			_Offset = offset;
			this._Bold = bold;
		}
		public override void Draw(GdiDrawingSurfaceContext context) {
			context.OverlayTextProvider.OverlayText(_Text, _Line, _Offset, _TextColor.Value, _Bold);
		}
		public override void Draw(System.Drawing.Graphics g) {
		}
	}
}
