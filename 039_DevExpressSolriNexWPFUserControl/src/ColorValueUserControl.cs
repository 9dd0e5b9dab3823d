/*
 * A spin control that edits either a hue (0–360) or an intensity (0–255), chosen by ChangeType,
 * through a text box and increment/decrement buttons, with a swatch of the resulting colour. Edits
 * go into the TmpHue/TmpIntensity working copies; RefreshData pushes them into the Hue and
 * Intensity dependency properties, whose callbacks reload the copies and raise HueChanged or
 * IntensityChanged. Holding a button repeats the step every 100 ms through a timer whose ticks are
 * marshalled to the UI thread. With ChangeMode Immediately each step is published at once;
 * otherwise only on release, mouse leave or a text edit.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media;
using System.Timers;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.SolriNex.WPFUserControls.ColorProcessing;

namespace DevExpress.SolriNex.WPFUserControls {
	public partial class ColorValueUserControl : UserControl {
		/// <summary>
		/// Signature used to queue ChangeValue on the dispatcher.
		/// </summary>
		private delegate void ProcessValue();
		public static readonly DependencyProperty CaptionProperty =
			DependencyProperty.Register("Caption", typeof(string), typeof(ColorValueUserControl), null);
		public static readonly DependencyProperty HueProperty =
			DependencyProperty.Register("Hue", typeof(int), typeof(ColorValueUserControl), new PropertyMetadata(OnHueChanged));
		public static readonly DependencyProperty IntensityProperty =
			DependencyProperty.Register("Intensity", typeof(int), typeof(ColorValueUserControl), new PropertyMetadata(OnIntensityChanged));
		public static readonly DependencyProperty ChangeTypeProperty =
			DependencyProperty.Register("ChangeType", typeof(ColorValueChangeType), typeof(ColorValueUserControl), null);
		public static readonly DependencyProperty ChangeModeProperty =
			DependencyProperty.Register("ChangeMode", typeof(ValueChangeMode), typeof(ColorValueUserControl), null);
		/// <summary>
		/// Stops the text box handler and the working-copy setters from re-entering each other.
		/// </summary>
		private bool _InnerChange;
		/// <summary>
		/// A System.Timers.Timer raises Elapsed on a thread-pool thread, hence the dispatcher hop
		/// in its handler.
		/// </summary>
		private System.Timers.Timer _ClickTimer;
		/// <summary>
		/// Direction of the last step, which the timer keeps repeating.
		/// </summary>
		private bool _Increasing;
		private int _TmpHue;
		private int _TmpIntensity;
		public event EventHandler HueChanged;
		public event EventHandler IntensityChanged;
		private static void OnHueChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((ColorValueUserControl)obj).OnHueChanged((int)args.OldValue, (int)args.NewValue);
		}
		private static void OnIntensityChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((ColorValueUserControl)obj).OnIntensityChanged((int)args.OldValue, (int)args.NewValue);
		}
		public ColorValueUserControl() {
			InitializeComponent();
			this.Loaded += new RoutedEventHandler(ehControlLoaded);
			root.DataContext = this;
			_ClickTimer = new System.Timers.Timer(100);
			_ClickTimer.AutoReset = true;
			_ClickTimer.Enabled = false;
		}
		/// <summary>
		/// Clamps and stores the value; unless an inner change is running, it shows the value in
		/// the text box (hue mode only) and redraws the swatch. During a text edit the typed text
		/// is left as is, and the caller redraws.
		/// </summary>
		public int TmpHue {
			get { return _TmpHue; }
			set {
				// For example, -5 becomes 0 and 400 becomes 360.
				value = ValidateHueValue(value);
				_TmpHue = value;
				if(!_InnerChange) {
					_InnerChange = true;
					try {
						if(this.ChangeType == ColorValueChangeType.ChangeHue) {
							tbValue.Text = _TmpHue.ToString();
						}
					}finally{
						_InnerChange = false;
						UpdateColor();
					}
				}
			}
		}
		public int TmpIntensity {
			get { return _TmpIntensity; }
			set {
				value = ValidateIntensityValue(value);
				_TmpIntensity = value;
				if(!_InnerChange) {
					_InnerChange = true;
					try {
						if(this.ChangeType == ColorValueChangeType.ChangeIntensity) {
							tbValue.Text = _TmpIntensity.ToString();
						}
					} finally {
						_InnerChange = false;
						UpdateColor();
					}
				}
			}
		}
		public string Caption {
			get { return (string)GetValue(CaptionProperty); }
			set { SetValue(CaptionProperty, value); }
		}
		public int Hue {
			get { return (int)GetValue(HueProperty); }
			set { SetValue(HueProperty, value); }
		}
		public int Intensity {
			get { return (int)GetValue(IntensityProperty); }
			set { SetValue(IntensityProperty, value); }
		}
		public ColorValueChangeType ChangeType {
			get { return (ColorValueChangeType)GetValue(ChangeTypeProperty); }
			set { SetValue(ChangeTypeProperty, value); }
		}
		public ValueChangeMode ChangeMode {
			get { return (ValueChangeMode)GetValue(ChangeModeProperty); }
			set { SetValue(ChangeModeProperty, value); }
		}
		private int ValidateHueValue(int value) {
			if(value < 0) value = 0;
			if(value > 360) value = 360;
			return value;
		}
		private int ValidateIntensityValue(int value) {
			if(value < 0) value = 0;
			if(value > 255) value = 255;
			return value;
		}
		/// <summary>
		/// Saturation is fixed at 1; hue 180 with intensity 255 gives HSV(0.5, 1, 1).
		/// </summary>
		private void UpdateColor() {
			HSV col = new HSV(TmpHue / (double)360, 1, TmpIntensity / (double)255);
			this.rectColor.Fill = new SolidColorBrush(col.ToRGB());
		}
		/// <summary>
		/// At 0 the setter clamps, so holding the button keeps the value at 0.
		/// </summary>
		private void DecValue() {
			_Increasing = false;
			switch(ChangeType) {
				case ColorValueChangeType.ChangeHue:
					TmpHue--;
					break;
				case ColorValueChangeType.ChangeIntensity:
					TmpIntensity--;
					break;
			}
			if(ChangeMode == ValueChangeMode.Immediately)
				this.RefreshData();
		}
		private void IncValue() {
			_Increasing = true;
			switch(ChangeType) {
				case ColorValueChangeType.ChangeHue:
					TmpHue++;
					break;
				case ColorValueChangeType.ChangeIntensity:
					TmpIntensity++;
					break;
			}
			if(ChangeMode == ValueChangeMode.Immediately)
				this.RefreshData();
		}
		/// <summary>
		/// Runs on each timer tick and repeats the direction of the first press.
		/// </summary>
		private void ChangeValue() {
			if(_Increasing) IncValue();
			else DecValue();
		}
		protected void OnHueChanged(int oldValue, int newValue) {
			// Reloading the copies lets values set from outside show in the text box and swatch
			// before listeners are told.
			this.RefreshTmpData();
			if(HueChanged != null) HueChanged(this, EventArgs.Empty);
		}
		protected void OnIntensityChanged(int oldValue, int newValue) {
			this.RefreshTmpData();
			if(IntensityChanged != null) IntensityChanged(this, EventArgs.Empty);
		}
		/// <summary>
		/// Each ChangeType edits only one copy. If both differed, the Hue callback would reload
		/// TmpIntensity from Intensity before the second assignment copies it.
		/// </summary>
		private void RefreshData() {
			this.Hue = this.TmpHue;
			this.Intensity = this.TmpIntensity;
		}
		private void RefreshTmpData() {
			this.TmpHue = this.Hue;
			this.TmpIntensity = this.Intensity;
		}
		/// <summary>
		/// Syncs the copies, draws the swatch and wires handlers once. The text box is filled after
		/// TextChanged is attached, so that assignment goes through tbValue_TextChanged and
		/// publishes.
		/// </summary>
		private void ehControlLoaded(object sender, RoutedEventArgs e) {
			this.Loaded -= new RoutedEventHandler(ehControlLoaded);
			this.RefreshTmpData();
			this.UpdateColor();
			DecButton.MouseLeftButtonDown += new MouseButtonEventHandler(DecButton_MouseLeftButtonDown);
			DecButton.MouseLeftButtonUp += new MouseButtonEventHandler(DecButton_MouseLeftButtonUp);
			DecButton.MouseLeave += new MouseEventHandler(DecButton_MouseLeave);
			IncButton.MouseLeftButtonDown += new MouseButtonEventHandler(InvButton_MouseLeftButtonDown);
			IncButton.MouseLeave += new MouseEventHandler(InvButton_MouseLeave);
			IncButton.MouseLeftButtonUp += new MouseButtonEventHandler(InvButton_MouseLeftButtonUp);
			tbValue.TextChanged += new TextChangedEventHandler(tbValue_TextChanged);
			tbValue.Text = (this.ChangeType == ColorValueChangeType.ChangeHue) ? TmpHue.ToString() : TmpIntensity.ToString();
			_ClickTimer.Elapsed += new ElapsedEventHandler(_ClickTimer_Elapsed);
		}
		private void _ClickTimer_Elapsed(object sender, ElapsedEventArgs e) {
			// BeginInvoke queues the step on the UI thread, since this handler runs on a pool
			// thread.
			this.tbValue.Dispatcher.BeginInvoke((ProcessValue)ChangeValue);
		}
		/// <summary>
		/// Reloads the copies, takes one step at once, then repeats every 100 ms until the button
		/// is released or the mouse leaves.
		/// </summary>
		private void InvButton_MouseLeftButtonDown(object sender, MouseButtonEventArgs e) {
			this.RefreshTmpData();
			this.IncValue();
			this._ClickTimer.Start();
		}
		private void InvButton_MouseLeftButtonUp(object sender, MouseButtonEventArgs e) {
			// Stopping and publishing on release or leave is what commits the value in deferred
			// ChangeMode.
			this._ClickTimer.Stop();
			this.RefreshData();
		}
		private void InvButton_MouseLeave(object sender, MouseEventArgs e) {
			this._ClickTimer.Stop();
			this.RefreshData();
		}
		private void DecButton_MouseLeftButtonDown(object sender, MouseButtonEventArgs e) {
			this.RefreshTmpData();
			this.DecValue();
			this._ClickTimer.Start();
		}
		private void DecButton_MouseLeftButtonUp(object sender, MouseButtonEventArgs e) {
			this._ClickTimer.Stop();
			this.RefreshData();
		}
		private void DecButton_MouseLeave(object sender, MouseEventArgs e) {
			this._ClickTimer.Stop();
			this.RefreshData();
		}
		/// <summary>
		/// Unparseable text counts as 0 and the setter clamps: "abc" gives 0, and "500" in hue mode
		/// stores 360 while the text still reads "500". The result is published whatever ChangeMode
		/// is.
		/// </summary>
		private void tbValue_TextChanged(object sender, TextChangedEventArgs e) {
			if(_InnerChange) return;
			_InnerChange = true;
			try {
				int val;
				if(!int.TryParse(tbValue.Text, out val)) val = 0;
				switch(ChangeType) {
					case ColorValueChangeType.ChangeHue:
						TmpHue = val;
						break;
					case ColorValueChangeType.ChangeIntensity:
						TmpIntensity = val;
						break;
				}
			} finally {
				_InnerChange = false;
				UpdateColor();
				RefreshData();
			}
		}
	}
}
