// Missing own part: the control panel of the replacement review (accept, accept all, previous, next, suspend,
// stop), a borderless window with the replacement's number among all, and a warning button when the document
// cannot be checked out.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.PlugInCore {
	/// <summary>
	/// A fixed-size strip of six 24-pixel buttons, a "number of count" label and a hidden warning
	/// button at the right end. Each press becomes one of the events below.
	/// </summary>
	public class TextChangeControlPanel : MessageHintBase {
		public const int DefaultWidth = 236;
		public const int DefaultHeight = 30;
		const int INT_ButtonSize = 24;
		const int INT_Margin = 3;
		readonly Dictionary<ControlButton, Button> _Buttons = new Dictionary<ControlButton, Button>();
		/// <summary>
		/// Holds each button's state apart from its control; a Disabled entry also blocks
		/// PerformClick. Only the six kinds created below have entries, so other kinds throw on
		/// lookup.
		/// </summary>
		readonly Dictionary<ControlButton, ButtonState> _States = new Dictionary<ControlButton, ButtonState>();
		readonly Label _Progress = new Label();
		readonly Button _LockFileButton = new Button();
		TextChangePanelState _PanelState;
		int _Count;
		int _Number;

		public TextChangeControlPanel() {
			HasBorder = true;
			BackColor = Color.AliceBlue;
			BorderColor = Color.DodgerBlue;
			Size = new Size(DefaultWidth, DefaultHeight);
			int left = INT_Margin;
			// The array sets the left-to-right order. Each button is 24 pixels wide with a 1-pixel
			// gap, giving left edges 3, 28, 53, 78, 103 and 128, and leaving left at 153 after the
			// loop.
			foreach (ControlButton kind in new ControlButton[] { ControlButton.Replace, ControlButton.ReplaceAll, ControlButton.PrevCall, ControlButton.NextCall, ControlButton.Suspend, ControlButton.Stop }) {
				Button button = new Button();
				button.Name = "btn" + kind;
				button.Text = GetCaption(kind);
				button.Bounds = new Rectangle(left, INT_Margin, INT_ButtonSize, INT_ButtonSize);
				// Tag carries the kind, so one Click handler can tell the buttons apart.
				button.Tag = kind;
				button.Click += new EventHandler(Button_Click);
				Controls.Add(button);
				_Buttons[kind] = button;
				_States[kind] = ButtonState.Normal;
				left += INT_ButtonSize + 1;
			}
			_Progress.AutoSize = false;
			_Progress.TextAlign = ContentAlignment.MiddleCenter;
			// With left at 153, the label starts at 156 and is 236 - 153 - 6 - 24 = 53 pixels
			// wide. It ends at 209, where the warning button starts (236 - 3 - 24).
			_Progress.Bounds = new Rectangle(left + INT_Margin, INT_Margin, DefaultWidth - left - 2 * INT_Margin - INT_ButtonSize, INT_ButtonSize);
			Controls.Add(_Progress);
			_LockFileButton.Name = "btnLockFile";
			_LockFileButton.Text = "!";
			_LockFileButton.Bounds = new Rectangle(DefaultWidth - INT_Margin - INT_ButtonSize, INT_Margin, INT_ButtonSize, INT_ButtonSize);
			_LockFileButton.Visible = false;
			_LockFileButton.Click += new EventHandler(LockFileButton_Click);
			Controls.Add(_LockFileButton);
			// Shows "0 of 0" until SetValues is called.
			UpdateProgress();
		}
		static string GetCaption(ControlButton kind) {
			switch (kind) {
				case ControlButton.Replace: return "\u2713";
				case ControlButton.ReplaceAll: return "\u2713\u2713";
				case ControlButton.PrevCall: return "<";
				case ControlButton.NextCall: return ">";
				case ControlButton.Suspend: return "_";
				default: return "x";
			}
		}
		void UpdateProgress() {
			_Progress.Text = string.Format("{0} of {1}", _Number, _Count);
		}
		/// <summary>
		/// The size never follows the content; it is reset to the constant one.
		/// </summary>
		public override void BestLayout() {
			Size = new Size(DefaultWidth, DefaultHeight);
		}
		/// <summary>The number of replacements and the one shown.</summary>
		public void SetValues(int count, int number) {
			_Count = count;
			_Number = number;
			UpdateProgress();
		}
		/// <summary>Whether committing a replacement moves the shown number on by itself.</summary>
		public bool AutoChangeProgressBar { get; set; }
		public int Count { get { return _Count; } }
		public int Number { get { return _Number; } }
		public void SetButtonState(ControlButton button, ButtonState state) {
			_States[button] = state;
			// The control's Enabled follows the stored state: only Disabled turns it off.
			_Buttons[button].Enabled = state != ButtonState.Disabled;
		}
		public ButtonState GetButtonState(ControlButton button) {
			return _States[button];
		}
		/// <summary>Normal; Error: the document cannot be checked out; ErrorWithIcon: that, with a button that opens the check-out hint.</summary>
		public TextChangePanelState PanelState {
			get { return _PanelState; }
			set {
				_PanelState = value;
				// Any state other than Normal gives a red border; only ErrorWithIcon also shows
				// the warning button.
				BorderColor = value == TextChangePanelState.Normal ? Color.DodgerBlue : Color.Red;
				_LockFileButton.Visible = value == TextChangePanelState.ErrorWithIcon;
				Invalidate();
			}
		}
		/// <summary>Presses a button, as a click on it does.</summary>
		public void PerformClick(ControlButton button) {
			// Code that presses a button is bound by the same Disabled state as a click.
			if (_States[button] == ButtonState.Disabled)
				return;
			switch (button) {
				case ControlButton.Replace:
					// The number moves on before Commited is raised, so handlers read the new
					// value. It stops at Count: 3 of 5 becomes 4 of 5, but 5 of 5 stays.
					if (AutoChangeProgressBar && _Number < _Count)
						SetValues(_Count, _Number + 1);
					Raise(Commited);
					break;
				case ControlButton.ReplaceAll: Raise(AllCommited); break;
				case ControlButton.PrevCall: Raise(FocusPreviousCall); break;
				case ControlButton.NextCall: Raise(FocusNextCall); break;
				case ControlButton.Suspend: Raise(Suspended); break;
				case ControlButton.Stop: Raise(Stopped); break;
			}
		}
		/// <summary>
		/// With no subscribers the press does nothing.
		/// </summary>
		void Raise(EventHandler handler) {
			if (handler != null)
				handler(this, EventArgs.Empty);
		}
		void Button_Click(object sender, EventArgs e) {
			PerformClick((ControlButton)((Button)sender).Tag);
		}
		/// <summary>
		/// The warning button bypasses the button states and raises its event directly.
		/// </summary>
		void LockFileButton_Click(object sender, EventArgs e) {
			Raise(LockFileHintActivated);
		}
		public event EventHandler Commited;
		public event EventHandler AllCommited;
		public event EventHandler FocusNextCall;
		public event EventHandler FocusPreviousCall;
		public event EventHandler Stopped;
		public event EventHandler Suspended;
		public event EventHandler LockFileHintActivated;
	}
}
