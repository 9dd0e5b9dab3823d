/*
 * Builds a linear or radial gradient brush from a marker bar of gradient stops, a preset list, a
 * pair of style radio buttons and a draggable target that sets the radial origin, and exposes the
 * result through the Brush dependency property. Load and LoadDefaults set the controls while
 * _InnerChange is raised, so the controls' change handlers stay quiet, and then RefreshBrush
 * discards the brush and rebuilds it. Handlers wired on the first Loaded keep the brush in step:
 * preset and style changes rebuild it, marker additions and removals edit its stop collection in
 * place, and hue and intensity edits go to the active marker. Save copies hue, style, origin and
 * stops back into an AchievementInfo.
 */
using System;
using System.Collections.Generic;
using System.Windows.Controls;
using System.Windows;
using System.Windows.Media;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.SolriNex.WPFUserControls.ColorProcessing;
using System.Windows.Input;

namespace DevExpress.SolriNex.WPFUserControls {
	public partial class ColorPickerUserControl : UserControl {
		public static readonly DependencyProperty BrushProperty =
			DependencyProperty.Register("Brush", typeof(GradientBrush), typeof(ColorPickerUserControl), null);
		public static readonly DependencyProperty HueProperty =
			DependencyProperty.Register("Hue", typeof(int), typeof(ColorPickerUserControl), null);
		/// <summary>
		/// Offset of the mouse inside the target at press time, subtracted while dragging so the
		/// target keeps its grab point under the cursor.
		/// </summary>
		private Point _GradientTargetMousePos;
		/// <summary>
		/// True from mouse down on the target until button up; move and up events are ignored
		/// otherwise.
		/// </summary>
		private bool _GradientTargetCaptured;
		/// <summary>
		/// Raised while code sets controls itself, so the selection, style and stop handlers do not
		/// rebuild or edit the brush.
		/// </summary>
		private bool _InnerChange;
		public ColorPickerUserControl() {
			this.InitializeComponent();
			root.DataContext = this;
			// Every control event handler is attached in the Loaded handler, so control events
			// before the first load do not touch the brush.
			this.Loaded += new RoutedEventHandler(ColorPickerUserControl_Loaded);
		}
		private void InitGradientBar(GradientBrush br) {
			if(br == null) return;
			InitGradientBar(br.GradientStops);
		}
		/// <summary>
		/// Replaces all markers with the given stops and sets Hue from the first stop's colour; a
		/// null or empty list leaves the bar empty and takes Hue from a freshly constructed HSV.
		/// </summary>
		private void InitGradientBar(IList<GradientStop> stops) {
			barGradientStops.ClearMarkers();
			HSV gradHsv = new HSV();
			if(stops != null) {
				for(int i = 0; i < stops.Count; i++) {
					GradientStop En = stops[i];
					if(i == 0) {
						System.Windows.Media.Color c = En.Color;
						gradHsv = HSV.FromRGB(c);
					}
					barGradientStops.AddMarker(En.Offset, En.Color);
				}
			}
			// The HSV hue is a fraction scaled to degrees and truncated: 0.5 gives 180, and 0.999
			// gives 359.
			this.Hue = (int)(gradHsv.Hue * 360);
		}
		/// <summary>
		/// A preset whose brush is not a GradientBrush yields null here, and the bar is then left
		/// unchanged.
		/// </summary>
		private void InitGradientBarFromPresents(ColorFrame colorItem) {
			if(colorItem == null) return;
			GradientBrush br = colorItem.Brush as GradientBrush;
			InitGradientBar(br);
		}
		private Point GetGradientOriginFromPresets(ColorFrame colorItem) {
			if(colorItem == null) return new Point(0, 0);
			RadialGradientBrush br = colorItem.Brush as RadialGradientBrush;
			if(br == null) return new Point(0, 0);
			return br.GradientOrigin;
		}
		/// <summary>
		/// A checked linear button gives a vertical gradient from top centre to bottom centre;
		/// otherwise, including a null IsChecked, the brush is radial with the given origin.
		/// </summary>
		private void CreateBrushFromControls(Point gradientOrigin) {
			GradientBrush aBrush = null;
			if(rbLinearStyle.IsChecked != null && (bool)rbLinearStyle.IsChecked) {
				aBrush = new LinearGradientBrush() {
					StartPoint = new Point(0.5, 0),
					EndPoint = new Point(0.5, 1)
				};
			} else aBrush = new RadialGradientBrush() {
				GradientOrigin = gradientOrigin,
			};
			GradientStopCollection gsc = barGradientStops.GetStops();
			foreach(GradientStop gstop in gsc)
				aBrush.GradientStops.Add(gstop);
			// For a radial brush the origin is recomputed from the target's current position, so
			// the target must already have been placed from the origin, as CreateBrushIfNeeded
			// does.
			UpdateGradientOriginFromTarget(aBrush);
			this.Brush = aBrush;
		}
		/// <summary>
		/// Does nothing while a brush exists. With refreshGradientStops the bar and origin come
		/// from the selected preset, or from the first item when none is selected; otherwise the
		/// current bar stops are kept and the origin is (0.35, 0.35).
		/// </summary>
		private void CreateBrushIfNeeded(bool refreshGradientStops) {
			if(this.Brush != null) return;
			Point pt = new Point(0.35, 0.35);
			if(refreshGradientStops) {
				ColorFrame itm = uxColors.SelectedItem as ColorFrame;
				if(itm == null) itm = uxColors.FirstItem;
				pt = GetGradientOriginFromPresets(itm);
				InitGradientBarFromPresents(itm);
			}
			// Must run before CreateBrushFromControls, which reads the origin back from the
			// target's position.
			UpdateTargetFromGradientOrigin(pt);
			CreateBrushFromControls(pt);
		}
		private void RefreshBrush(bool refreshGradientStops) {
			// Clearing Brush first is what makes CreateBrushIfNeeded rebuild.
			this.Brush = null;
			CreateBrushIfNeeded(refreshGradientStops);
		}
		/// <summary>
		/// Clamps the mouse to the colour rectangle, then subtracts the grab offset: with width
		/// 200, mouse X 250 and grab offset 5, X clamps to 199 and the target's left becomes 194.
		/// </summary>
		private void TrackGradientTargetMousePosition(Point mousePos) {
			if(mousePos.X < 0) mousePos.X = 0;
			if(mousePos.X > ucColorRect.ActualWidth - 1) mousePos.X = ucColorRect.ActualWidth - 1;
			if(mousePos.Y < 0) mousePos.Y = 0;
			if(mousePos.Y > ucColorRect.ActualHeight - 1) mousePos.Y = ucColorRect.ActualHeight - 1;
			Point targetPos = new Point(mousePos.X - _GradientTargetMousePos.X, mousePos.Y - _GradientTargetMousePos.Y);
			SetGradientTargetLocation(targetPos);
		}
		private void SetGradientTargetLocation(Point targetPos) {
			Canvas.SetLeft(ucGradientTarget, targetPos.X);
			Canvas.SetTop(ucGradientTarget, targetPos.Y);
			UpdateGradientOriginFromTarget(this.Brush);
		}
		/// <summary>
		/// Converts the target's centre into a fraction of the rectangle: left 95, target width 10
		/// and rectangle width 200 give (95 + 5) / 200 = 0.5. Non-radial brushes are ignored.
		/// </summary>
		private void UpdateGradientOriginFromTarget(Brush brush) {
			RadialGradientBrush rbrush = brush as RadialGradientBrush;
			if(rbrush == null) return;
			double left = (Canvas.GetLeft(ucGradientTarget) + (ucGradientTarget.Width / 2)) / ucColorRect.ActualWidth;
			double top = (Canvas.GetTop(ucGradientTarget) + (ucGradientTarget.Height / 2)) / ucColorRect.ActualHeight;
			rbrush.GradientOrigin = new Point(left, top);
		}
		/// <summary>
		/// Inverse of UpdateGradientOriginFromTarget: origin X 0.35, rectangle width 200 and target
		/// width 10 put the left edge at 65.
		/// </summary>
		private void UpdateTargetFromGradientOrigin(Point origin) {
			Canvas.SetLeft(ucGradientTarget, origin.X * ucColorRect.ActualWidth - ucGradientTarget.Width / 2);
			Canvas.SetTop(ucGradientTarget, origin.Y * ucColorRect.ActualHeight - ucGradientTarget.Height / 2);
		}
		/// <summary>
		/// Clears the preset selection, checks radial and sets hue 0; the finally block lowers the
		/// flag even if a setter throws.
		/// </summary>
		private void LoadControlsFromDefaults() {
			_InnerChange = true;
			try {
				uxColors.SelectedIndex = -1;
				rbRadialStyle.IsChecked = true;
				this.Hue = 0;
			} finally {
				_InnerChange = false;
			}
		}
		/// <summary>
		/// Turns stored integer colours back into stops; null input gives an empty read-only list.
		/// </summary>
		private IList<GradientStop> GetGradientStops(IList<GradientStopInfo> infos) {
			List<GradientStop> lst = new List<GradientStop>();
			if(infos == null) return lst.AsReadOnly();
			foreach(GradientStopInfo gsi in infos) {
				GradientStop gstop = new GradientStop(WriteableBitmapEx.ColorFromInt32(gsi.Color), gsi.Offset);
				lst.Add(gstop);
			}
			return lst.AsReadOnly();
		}
		private IList<GradientStopInfo> GetGradientStopInfos(GradientStopCollection stopCollection) {
			List<GradientStopInfo> lst = new List<GradientStopInfo>();
			if(stopCollection == null) return lst.AsReadOnly();
			foreach(GradientStop gs in stopCollection) {
				GradientStopInfo gsi = new GradientStopInfo(gs.Offset, WriteableBitmapEx.ColorToInt32(gs.Color));
				lst.Add(gsi);
			}
			return lst.AsReadOnly();
		}
		/// <summary>
		/// Clears the preset selection first, so the stops loaded onto the bar are not replaced by
		/// a preset; the stored GradientOrigin is not read here.
		/// </summary>
		private void LoadControlsFromInfo(DevExpress.ZenmeRix.Achievements.AchievementInfo info) {
			_InnerChange = true;
			try {
				uxColors.SelectedIndex = -1;
				this.Hue = info.Hue;
				if(info.BrushIsRadial) {
					rbRadialStyle.IsChecked = true;
				} else rbLinearStyle.IsChecked = true;
				IList<GradientStop> gsList = GetGradientStops(info.GradientStops);
				InitGradientBar(gsList);
			} finally {
				_InnerChange = false;
			}
		}
		/// <summary>
		/// Detaches itself so the wiring below runs once. ActiveMarkerChanged is attached before
		/// SelectFirstMarker so the intensity box is synced, and IntensityChanged is attached after
		/// it so that sync does not write back into the marker.
		/// </summary>
		private void ColorPickerUserControl_Loaded(object sender, RoutedEventArgs e) {
			this.Loaded -= new RoutedEventHandler(ColorPickerUserControl_Loaded);
			barGradientStops.StopAdded += new EventHandler<GradientStopEventArgs>(barGradientStops_StopAdded);
			barGradientStops.StopRemoved += new EventHandler<GradientStopEventArgs>(barGradientStops_StopRemoved);
			barGradientStops.StopChanged += new EventHandler<GradientStopEventArgs>(barGradientStops_StopChanged);
			barGradientStops.ActiveMarkerChanged += new EventHandler(barGradientStops_ActiveMarkerChanged);
			barGradientStops.SelectFirstMarker();
			ucFillHue.HueChanged += new EventHandler(ucFillHue_HueChanged);
			ucMarkerIntensity.IntensityChanged += new EventHandler(ucMarkerIntensity_IntensityChanged);
			rbRadialStyle.Checked += new RoutedEventHandler(rbRadialStyle_Checked);
			rbLinearStyle.Checked += new RoutedEventHandler(rbLinearStyle_Checked);
			ucGradientTarget.MouseLeftButtonDown += new MouseButtonEventHandler(ucGradientTarget_MouseLeftButtonDown);
			ucGradientTarget.MouseLeftButtonUp += new MouseButtonEventHandler(ucGradientTarget_MouseLeftButtonUp);
			ucGradientTarget.MouseMove += new MouseEventHandler(ucGradientTarget_MouseMove);
			this.uxColors.SelectionChanged += new SelectionChangedEventHandler(uxColors_SelectionChanged);
		}
		/// <summary>
		/// Only user selections get here; the brush is rebuilt from the chosen preset's stops.
		/// </summary>
		private void uxColors_SelectionChanged(object sender, SelectionChangedEventArgs e) {
			if(_InnerChange) return;
			RefreshBrush(true);
		}
		private void ucGradientTarget_MouseMove(object sender, MouseEventArgs e) {
			if(!_GradientTargetCaptured) return;
			Point pt = e.GetPosition(ucColorRect);
			TrackGradientTargetMousePosition(pt);
		}
		private void ucGradientTarget_MouseLeftButtonUp(object sender, MouseButtonEventArgs e) {
			if(!_GradientTargetCaptured) return;
			Point pt = e.GetPosition(ucColorRect);
			TrackGradientTargetMousePosition(pt);
			_GradientTargetCaptured = false;
			ucGradientTarget.ReleaseMouseCapture();
		}
		private void ucGradientTarget_MouseLeftButtonDown(object sender, MouseButtonEventArgs e) {
			// Capturing keeps move and up events coming when the cursor leaves the small target.
			ucGradientTarget.CaptureMouse();
			this._GradientTargetMousePos = e.GetPosition(ucGradientTarget);
			this._GradientTargetCaptured = true;
		}
		private void rbLinearStyle_Checked(object sender, RoutedEventArgs e) {
			if(_InnerChange) return;
			// Skips the rebuild when the brush is already linear. The rebuild keeps the bar's
			// stops, and the target is hidden because the origin applies only to radial brushes.
			if(this.Brush is LinearGradientBrush) return;
			RefreshBrush(false);
			ucGradientTarget.Visibility = Visibility.Hidden;
		}
		private void rbRadialStyle_Checked(object sender, RoutedEventArgs e) {
			if(_InnerChange) return;
			if(this.Brush is RadialGradientBrush) return;
			RefreshBrush(false);
			ucGradientTarget.Visibility = Visibility.Visible;
		}
		private void barGradientStops_StopChanged(object sender, GradientStopEventArgs e) {
		}
		private void barGradientStops_StopRemoved(object sender, GradientStopEventArgs e) {
			// The stop is removed from the live brush in place; this is skipped during inner
			// changes or before a brush exists.
			if(_InnerChange) return;
			if(this.Brush == null) return;
			this.Brush.GradientStops.Remove(e.Stop);
		}
		private void barGradientStops_StopAdded(object sender, GradientStopEventArgs e) {
			if(_InnerChange) return;
			if(this.Brush == null) return;
			this.Brush.GradientStops.Add(e.Stop);
		}
		private void barGradientStops_ActiveMarkerChanged(object sender, EventArgs e) {
			GradientMarker mr = barGradientStops.ActiveMarker;
			if(mr == null) {
				ucMarkerIntensity.Intensity = 0;
				return;
			}
			// Marker intensity is a fraction scaled to 0–255 and truncated: 0.5 gives 127.
			ucMarkerIntensity.Intensity = (int)(mr.Intensity * 255);
		}
		private void ucMarkerIntensity_IntensityChanged(object sender, EventArgs e) {
			if(_InnerChange) return;
			GradientMarker mr = barGradientStops.ActiveMarker;
			if(mr == null) return;
			// Scales back to a fraction: 204 gives 0.8.
			mr.Intensity = ucMarkerIntensity.Intensity / 255d;
		}
		private void ucFillHue_HueChanged(object sender, EventArgs e) {
			if(_InnerChange) return;
			GradientMarker mr = barGradientStops.ActiveMarker;
			if(mr == null) return;
			// Degrees back to a fraction: 180 gives 0.5.
			mr.Hue = ucFillHue.Hue / 360d;
		}
		public GradientBrush Brush {
			get { return (GradientBrush)GetValue(BrushProperty); }
			// Only code in this assembly can replace the brush; others read it or bind to it.
			internal set { SetValue(BrushProperty, value); }
		}
		public int Hue {
			get { return (int)GetValue(HueProperty); }
			set { SetValue(HueProperty, value); }
		}
		/// <summary>
		/// The preset selection is cleared first, so the rebuild takes its stops from the first
		/// preset.
		/// </summary>
		public void LoadDefaults() {
			LoadControlsFromDefaults();
			RefreshBrush(true);
		}
		/// <summary>
		/// With null info the controls reset to defaults, but RefreshBrush(false) keeps the bar's
		/// current stops, unlike LoadDefaults.
		/// </summary>
		public void Load(DevExpress.ZenmeRix.Achievements.AchievementInfo info) {
			if(info != null)
				LoadControlsFromInfo(info);
			else LoadControlsFromDefaults();
			RefreshBrush(false);
		}
		/// <summary>
		/// GradientOrigin is written only for radial brushes; for a linear brush any earlier value
		/// stays in info.
		/// </summary>
		public void Save(DevExpress.ZenmeRix.Achievements.AchievementInfo info) {
			if(info == null) return;
			info.Hue = this.Hue;
			RadialGradientBrush rbrush = this.Brush as RadialGradientBrush;
			if(rbrush != null) {
				info.BrushIsRadial = true;
				info.GradientOrigin = new PointInfo(rbrush.GradientOrigin.X, rbrush.GradientOrigin.Y);
			} else info.BrushIsRadial = false;
			info.GradientStops = GetGradientStopInfos(this.Brush.GradientStops);
		}
	}
}
