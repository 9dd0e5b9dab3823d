// Missing own part: the colour swatch that ColorSettingSwatch binds to a colour setting; it picks as the picker does.
using System;

namespace DevExpress.SolriNex.UserControls {
	public class ColorSwatch : ColorSwatchPicker {
		protected override void OnColorChanged() {
			base.OnColorChanged();
			if (ColorChange != null)
				ColorChange(this, EventArgs.Empty);
		}
		public event EventHandler ColorChange;
	}
}
