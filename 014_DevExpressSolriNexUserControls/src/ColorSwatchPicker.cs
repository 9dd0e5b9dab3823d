/*
 * Paints a clickable rectangle filled with the selected color and lets the user change it through
 * an FrmColorPicker dialog, opened by left click, Space or Enter. Ctrl+C and Ctrl+V copy and paste
 * the color. Setting Color runs CalculateColors, which derives a border color and a contrasting
 * text color from the fill and builds the name string. It then raises ColorChanged, updates the
 * optional ToolTip and repaints. Focus, enter, leave and resize all repaint so the focus rectangle
 * and size stay current.
 */
namespace DevExpress.SolriNex.UserControls {
	using System;
	using System.Drawing;
	using System.Windows.Forms;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Picker;
	using DevExpress.ZenmeRix.Controls.XtraUtils;
	using DevExpress.ZenmeRix.Platform;

	public class ColorSwatchPicker : System.Windows.Forms.Control {
		private Color _BorderColor;
		private Color _Color;
		private Color _TextColor;
		private String _ColorName;
		private bool _ShowColorName;
		private Container components;

		public ColorSwatchPicker() {
			InitializeComponent();
			this._Color = SystemColors.Control;
			_BorderColor = SystemColors.ActiveBorder;
			_TextColor = SystemColors.ControlText;
			// Derives the border, text color and name for the initial color, since the Color
			// setter is bypassed here.
			CalculateColors();
		}

		protected override void Dispose(bool disposing) {
			if(disposing && components != null) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		protected override void OnPaint(PaintEventArgs pe) {
			base.OnPaint(pe);
			Brush aBrush;
			// Transparent is painted with the system control color rather than showing what lies
			// behind the control.
			if (_Color == Color.Transparent)
				aBrush = new SolidBrush(SystemColors.Control);
			else
				aBrush = new SolidBrush(_Color);
			Rectangle aRect = ClientRectangle;
			// Shrinks by one pixel because DrawRectangle's outline reaches one pixel past the
			// width and height, which keeps the border inside the client area.
			aRect.Width -= 1;
			aRect.Height -= 1;
			pe.Graphics.FillRectangle(aBrush, aRect);
			if (aBrush != null)
				aBrush.Dispose();
			using(Pen aPen = new Pen(_BorderColor)) {
				pe.Graphics.DrawRectangle(aPen, aRect);
			}
			if (_ShowColorName)
				DrawColorName(pe.Graphics, aRect);
			if (Focused) {
				// The focus rectangle is inset one pixel inside the border.
				aRect.X += 1;
				aRect.Y += 1;
				aRect.Width -= 1;
				aRect.Height -= 1;
				ControlPaint.DrawFocusRectangle(pe.Graphics, aRect, _BorderColor, _Color);
			}
		}
		protected override void OnMouseDown(MouseEventArgs e) {
			base.OnMouseDown(e);
			if ((e.Button & MouseButtons.Left) != MouseButtons.Left)
				return;
			Focus();
			// Processes pending messages, such as the repaint queued by gaining focus, before the
			// modal dialog blocks.
			Application.DoEvents();
			ShowColorPicker();
		}
		protected override void OnGotFocus(EventArgs e) {
			base.OnGotFocus(e);
			Invalidate();
		}
		protected override void OnLostFocus(EventArgs e) {
			base.OnLostFocus(e);
			Invalidate();
		}
		protected override void OnResize(EventArgs e) {
			base.OnResize(e);
			Invalidate();
		}
		/// <summary>
		/// Claims these keys so they reach OnKeyDown instead of being used for dialog navigation.
		/// </summary>
		protected override bool IsInputKey(Keys keyData) {
			switch (keyData) {
				case Keys.Return:
				case Keys.Space:
				case Keys.Up:
				case Keys.Down:
					return true;
			}
			return base.IsInputKey(keyData);
		}
		protected override void OnKeyDown(KeyEventArgs e) {
			if (e.KeyData == Keys.Space || e.KeyData == Keys.Return) {
				ShowColorPicker();
				e.Handled = true;
			}
			else if (e.Control) {
				if (e.KeyCode == Keys.C) {
					// Copies the Color value itself; passing true keeps the data on the clipboard
					// after the application exits.
					Clipboard.SetDataObject(Color, true);
					e.Handled = true;
				}
				else if (e.KeyCode == Keys.V) {
					IDataObject obj = Clipboard.GetDataObject();
					// Pastes only data stored as a Color, such as what Ctrl+C here puts there;
					// other clipboard content is ignored.
					if (obj.GetDataPresent(typeof(Color))) {
						Color = (Color)obj.GetData(typeof(Color));
						e.Handled = true;
					}
				}
			}
			base.OnKeyDown(e);
		}
		protected override void OnEnter(EventArgs e) {
			base.OnEnter(e);
			Invalidate();
		}
		protected override void OnLeave(EventArgs e) {
			base.OnLeave(e);
			Invalidate();
		}
		private void InitializeComponent() {
			this.SuspendLayout();
			this.Cursor = Cursors.Hand;
			this.Size = new Size(152, 20);
			this.ResumeLayout(false);
		}
		private void DrawColorName(Graphics aGraphics, Rectangle aRectangle) {
			using(Brush aBrush = new SolidBrush(_TextColor)) {
				StringFormat aFormat = StringFormat.GenericDefault;
				aFormat.Alignment = StringAlignment.Center;
				aFormat.LineAlignment = StringAlignment.Center;
				aGraphics.DrawString(_ColorName, this.Font, aBrush, aRectangle, aFormat);
			}
		}
		private void ShowColorPicker() {
			// The color changes only when the dialog returns OK; cancelling keeps the current
			// color.
			using (FrmColorPicker form = new FrmColorPicker()) {
				form.SelectedColor = Color;
				if (form.ShowDialog() == DialogResult.OK)
					Color = form.SelectedColor;
			}
		}
		protected void CalculateColors() {
			// Any exception during the calculation is swallowed, leaving the previous border, text
			// color and name in place.
			try {
				// Converts the fill to hue, saturation and lightness through the platform
				// conversion helpers.
				HueSatLight aRGB = new HueSatLight((DevExpress.ZenmeRix.Platform.Drawing.Color)(object)PlatformEngine.Convert<Color>(_Color));
				// Light fills get a border 0.3 darker and darkened text, while dark fills get both
				// lightened. Example: a gray scale of 0.8 gives (int)((0.5 − 0.8) × 30) − 40 = −9
				// − 40 = −49 as the brightness adjustment.
				if(aRGB.IsLight) {
					aRGB.Lightness -= 0.3;
					_TextColor = ColorCell.AdjustBrightness(_Color, (int)((0.5 - aRGB.GrayScale) * 30) - 40);
				}
				else {
					aRGB.Lightness += 0.3;
					_TextColor = ColorCell.AdjustBrightness(_Color, (int)((0.5 - aRGB.GrayScale) * 30) + 40);
				}
				_BorderColor = (Color)PlatformEngine.ConvertBack<Color>(aRGB.AsRGB);
				// Example: opaque pure red gives "ARGB: FFFF0000", and the known color Red is
				// named "Red (ARGB: FFFF0000)".
				string argb = String.Format("ARGB: {0:X2}{1:X2}{2:X2}{3:X2}", _Color.A, _Color.R, _Color.G, _Color.B);
				if (_Color.IsKnownColor)
					_ColorName = String.Format("{0} ({1})",_Color.Name, argb);
				else
					_ColorName = argb;
			}
			catch { }
		}
		protected virtual void OnColorChanged() {
			if (ToolTip != null)
				ToolTip.SetToolTip(this, _ColorName);
			if (ColorChanged != null)
				ColorChanged(this, EventArgs.Empty);
		}
		[Description("The selected color."), Category("Appearance")]
		public Color Color {
			get { return _Color; }
			set {
				// Equal colors return early, so ColorChanged fires, and colors are recalculated,
				// only on a real change.
				if (_Color == value)
					return;
				_Color = value;
				CalculateColors();
				OnColorChanged();
				Invalidate();
			}
		}
		[Description("The name of the selected color."), Category("Appearance")]
		public String ColorName {
			get { return _ColorName; }
		}
		[Description("Reference to a ToolTip component. This ColorSwatchPicker will automatically set its hint to the color name when the color changes."), Category("Behavior")]
		public ToolTip ToolTip { get; set; }

		[Description("Shows the name of the color inside the color swatch."), Category("Appearance")]
		public bool ShowColorName {
			get { return _ShowColorName; }
			set {
				if (_ShowColorName == value)
					return;
				_ShowColorName = value;
				Invalidate();
			}
		}
		[Description("Occurs when the color changes."), Category("Action")]
		public event EventHandler ColorChanged;
	}
}
