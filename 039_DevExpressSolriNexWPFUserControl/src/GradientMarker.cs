using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.SolriNex.WPFUserControls.ColorProcessing;

namespace DevExpress.SolriNex.WPFUserControls {
	/// <summary>
	/// One gradient stop on a GradientBar: its offset (0..1) and its colour as hue and intensity
	/// (0..1, full saturation unless it was made from a colour). Values not given stay NaN until
	/// the bar fills them in.
	/// </summary>
	public class GradientMarker : Control {
		public static readonly DependencyProperty IsActiveProperty = DependencyProperty.Register("IsActive", typeof(bool), typeof(GradientMarker), null);
		double _Offset = double.NaN;
		double _Hue = double.NaN;
		double _Intensity = double.NaN;
		double _Saturation = 1;
		GradientStop _Stop = new GradientStop();
		GradientBrush _Brush;
		static GradientMarker() {
			DefaultStyleKeyProperty.OverrideMetadata(typeof(GradientMarker), new FrameworkPropertyMetadata(typeof(GradientMarker)));
		}
		public GradientMarker() {
		}
		public GradientMarker(double offset, Color color) {
			HSV hsv = HSV.FromRGB(color);
			_Saturation = hsv.Saturation;
			_Offset = offset;
			_Hue = hsv.Hue;
			_Intensity = hsv.Value;
			UpdateStop();
		}
		public GradientMarker(double offset, double hue) {
			_Offset = offset;
			_Hue = hue;
			UpdateStop();
		}
		/// <summary>
		/// The stop and the marker's own fill follow the values as soon as they are all known.
		/// </summary>
		void UpdateStop() {
			if(!double.IsNaN(_Offset))
				_Stop.Offset = _Offset;
			if(double.IsNaN(_Hue) || double.IsNaN(_Intensity))
				return;
			Color color = new HSV(_Hue, _Saturation, _Intensity).ToRGB();
			_Stop.Color = color;
			Background = new SolidColorBrush(color);
		}
		void SetValue(ref double field, double value) {
			if(field.Equals(value))
				return;
			field = value;
			UpdateStop();
			if(Changed != null)
				Changed(this, EventArgs.Empty);
		}
		/// <summary>
		/// Puts the stop into the brush (the bar's); a marker is in one brush at a time.
		/// </summary>
		public void Activate(GradientBrush brush) {
			if(brush == null || brush == _Brush)
				return;
			Deactivate();
			_Brush = brush;
			if(!brush.GradientStops.Contains(_Stop))
				brush.GradientStops.Add(_Stop);
			if(Activated != null)
				Activated(this, EventArgs.Empty);
		}
		/// <summary>
		/// Deactivating is raised while the stop is still in the brush.
		/// </summary>
		public void Deactivate() {
			if(_Brush == null)
				return;
			if(Deactivating != null)
				Deactivating(this, EventArgs.Empty);
			_Brush.GradientStops.Remove(_Stop);
			_Brush = null;
		}
		public double Offset {
			get { return _Offset; }
			set { SetValue(ref _Offset, value); }
		}
		public double Hue {
			get { return _Hue; }
			set { SetValue(ref _Hue, value); }
		}
		public double Intensity {
			get { return _Intensity; }
			set { SetValue(ref _Intensity, value); }
		}
		public bool IsActive {
			get { return (bool)GetValue(IsActiveProperty); }
			set { SetValue(IsActiveProperty, value); }
		}
		public GradientStop Stop {
			get { return _Stop; }
		}
		public event EventHandler Activated;
		public event EventHandler Deactivating;
		public event EventHandler Changed;
	}
}
