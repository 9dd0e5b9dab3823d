/*
 * Draws a label as a hyperlink, with the text in LinkColor and one underline beneath it. While the
 * mouse is over the text, the text and underline switch to SelectedForeColor and a second
 * underline appears two pixels lower. Mouse movement sets Selected from whether the pointer lies
 * inside the text rectangle, leaving the control clears it, and each change repaints.
 */
namespace DevExpress.SolriNex.UserControls {
	using System;
	using System.Drawing;
	using System.Windows.Forms;
	using DevExpress.ZenmeRix.Controls.XtraEditors;

	public class DoubleLineLink : LabelControl {
		private void SetDefaultValues() {
			this.AutoSize = true;
			this.Padding = new Padding(0, 0, 0, 1);
			this.Margin = new Padding(3);

			this.Appearance.ImageAlign = ContentAlignment.TopLeft;
			ImageAlignToText = DevExpress.ZenmeRix.Controls.XtraEditors.ImageAlignToText.LeftTop;
			AutoSizeMode = DevExpress.ZenmeRix.Controls.XtraEditors.LabelAutoSizeMode.Horizontal;

			_LinkColor = Color.FromArgb(131, 133, 235);
			_SelectedForeColor = Color.FromArgb(55, 55, 241);
			this.Font = new Font("Arial", 9);
		}
		
		public DoubleLineLink() : base() {
			SetDefaultValues();
		}
		
		protected override void OnPaint(PaintEventArgs e) {
			// ForeColor is set before base painting, so the text and the underlines both use the
			// current state's color.
			this.ForeColor = Selected ? SelectedForeColor : LinkColor;
			base.OnPaint(e);
			using (Pen aPen = new Pen(this.ForeColor))
			{
				int x1 = this.ViewInfo.TextRect.Left;
				// The underline sits two pixels above the text rectangle's bottom, so the selected
				// second line falls exactly on that bottom.
				int y2 = this.ViewInfo.TextRect.Bottom - 2;
				int x2 = this.ViewInfo.TextRect.Right;
				e.Graphics.DrawLine(aPen, x1, y2, x2, y2);
				if (Selected)
					e.Graphics.DrawLine(aPen, x1, y2 + 2, x2, y2 + 2);
			}
		}
		
		protected override void OnMouseLeave(EventArgs e) {
			Selected = false;
			base.OnMouseLeave(e);
		}
		
		protected override void OnMouseMove(MouseEventArgs e) {
			Selected = this.ViewInfo.TextRect.Contains(e.Location);
			base.OnMouseMove(e);
		}

		private bool _Selected;
		
		protected virtual void OnSelectedChanged() { }
		public bool Selected {
			get { return _Selected; }
			set {
				if (_Selected == value)
					return;
				_Selected = value;
				// OnSelectedChanged runs on every change in either direction.
				if (_Selected)
					OnSelectedChanged();
				else
					OnSelectedChanged();
				this.Invalidate();
			}
		}

		private Color _SelectedForeColor;
		public Color SelectedForeColor {
			get { return _SelectedForeColor; }
			set { _SelectedForeColor = value; }
		}

		private Color _LinkColor;
		public Color LinkColor {
			get { return _LinkColor; }
			set { _LinkColor = value; }
		}
	}
}
