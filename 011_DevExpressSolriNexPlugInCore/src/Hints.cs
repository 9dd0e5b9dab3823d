// Missing own part: the check-out hint (a message hint with a title that the user may dismiss) and the dialog that
// offers to resume a suspended review.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.PlugInCore {
	/// <summary>
	/// A message hint with a bold title above word-wrapped text. A click anywhere on the hint
	/// dismisses it, because the constructor routes Click to Dismiss.
	/// </summary>
	public class LockFileHint : MessageHintBase {
		public LockFileHint() {
			BackColor = SystemColors.Info;
			Click += new EventHandler(LockFileHint_Click);
		}
		public string Title { get; set; }
		/// <summary>
		/// Keeps the current width and recomputes only the height: title height plus wrapped text
		/// height plus 16 pixels of padding, plus the shadow when there is one. For example, a
		/// 15-pixel title and two 15-pixel text lines give 61 pixels before the shadow.
		/// </summary>
		public override void BestLayout() {
			int width = Width;
			Size title = TextRenderer.MeasureText(Title ?? string.Empty, new Font(Font, FontStyle.Bold));
			// The wrap width is 12 pixels narrower than the hint and never below 1, so a
			// zero-width hint still measures.
			Size text = TextRenderer.MeasureText(Text ?? string.Empty, Font, new Size(Math.Max(width - 12, 1), int.MaxValue), TextFormatFlags.WordBreak);
			Size = new Size(width, title.Height + text.Height + 16 + (HasShadow ? ShadowSize : 0));
		}
		protected override void PaintContent(Graphics graphics, Rectangle bounds) {
			using (Font bold = new Font(Font, FontStyle.Bold)) {
				TextRenderer.DrawText(graphics, Title, bold, bounds.Location, SystemColors.InfoText);
				// The text box starts 4 pixels below the bold font's height, leaving a gap under
				// the title.
				Rectangle text = new Rectangle(bounds.Left, bounds.Top + bold.Height + 4, bounds.Width, bounds.Height - bold.Height - 4);
				TextRenderer.DrawText(graphics, Text, Font, text, SystemColors.InfoText, TextFormatFlags.WordBreak);
			}
		}
		/// <summary>Dismisses the hint: it goes away and tells its owner.</summary>
		public void Dismiss() {
			// Dismissed is raised before Close, so handlers still see the hint open.
			if (Dismissed != null)
				Dismissed(this, EventArgs.Empty);
			Close();
		}
		void LockFileHint_Click(object sender, EventArgs e) {
			Dismiss();
		}
		public event EventHandler Dismissed;
	}
	/// <summary>
	/// A small topmost tool window with Resume and Cancel buttons. StartPosition is Manual, so the
	/// Location that ShowAt sets is the one used.
	/// </summary>
	public class ResumeDialog : Form {
		readonly Button _Resume = new Button();
		readonly Button _Cancel = new Button();
		public ResumeDialog() {
			Text = "Suspended";
			FormBorderStyle = FormBorderStyle.FixedToolWindow;
			ShowInTaskbar = false;
			TopMost = true;
			StartPosition = FormStartPosition.Manual;
			ClientSize = new Size(180, 40);
			_Resume.Text = "Resume";
			_Resume.Bounds = new Rectangle(8, 8, 78, 24);
			_Resume.Click += delegate { OnResumed(); };
			_Cancel.Text = "Cancel";
			_Cancel.Bounds = new Rectangle(94, 8, 78, 24);
			_Cancel.Click += delegate { OnCanceled(); };
			Controls.Add(_Resume);
			Controls.Add(_Cancel);
		}
		/// <summary>
		/// The dialog appears without taking focus from the window that has it.
		/// </summary>
		protected override bool ShowWithoutActivation { get { return true; } }
		public void ShowAt(Point location) {
			Location = location;
			Show();
		}
		/// <summary>
		/// Resuming raises the event but leaves the dialog open; only OnCanceled closes it.
		/// </summary>
		public void OnResumed() {
			if (Resumed != null)
				Resumed(this, EventArgs.Empty);
		}
		public void OnCanceled() {
			if (Canceled != null)
				Canceled(this, EventArgs.Empty);
			Close();
		}
		public event EventHandler Resumed;
		public event EventHandler Canceled;
	}
}
