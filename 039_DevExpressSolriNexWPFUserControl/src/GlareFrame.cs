/*
 * Drives a three-stop gradient inside a control template from six bindable properties.
 * OnApplyTemplate looks up the three GradientStop parts and the brush by name. ProcessBackground
 * then copies the current start, middle and end colors and offsets onto whichever stops were
 * found. Each property change callback forwards to a virtual instance handler that reruns
 * ProcessBackground, so the stops follow later changes. Values set before the template is applied
 * reach the stops only once OnApplyTemplate runs.
 */
namespace DevExpress.SolriNex.WPFUserControls {
	using System;
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Markup;

	#region GlareFrame
	[TemplatePart(Name = "brush", Type = typeof(Brush))]
	[TemplatePart(Name = "middleGradientStop", Type = typeof(Color))]
	[TemplatePart(Name = "startGradientStop", Type = typeof(Color))]
	[TemplatePart(Name = "endGradientStop", Type = typeof(Color))]
	public class GlareFrame : Control {
		/// <summary>
		/// Names the template is searched for; the template must give its elements these names, or
		/// the matching field stays null and its values are never pushed.
		/// </summary>
		public const string StartGradientStopName = "startGradientStop";
		public const string MiddleGradientStopName = "middleGradientStop";
		public const string EndGradientStopName = "endGradientStop";
		public const string BrushName = "brush";
		/// <summary>
		/// Hold the template's stops; they are null until OnApplyTemplate runs, or when the
		/// template has no GradientStop under the matching name.
		/// </summary>
		GradientStop _StartGradientStop;
		GradientStop _MiddleGradientStop;
		GradientStop _EndGradientStop;
		Brush _Brush;
		/// <summary>
		/// Registered with only a change callback, so the colors start as the default Color value
		/// and the offsets as 0 until set.
		/// </summary>
		public static readonly DependencyProperty StartColorProperty = DependencyProperty.Register("StartColor", typeof(Color), typeof(GlareFrame), new PropertyMetadata(OnStartColorChanged));
		public static readonly DependencyProperty MiddleColorProperty = DependencyProperty.Register("MiddleColor", typeof(Color), typeof(GlareFrame), new PropertyMetadata(OnMiddleColorChanged));
		public static readonly DependencyProperty EndColorProperty = DependencyProperty.Register("EndColor", typeof(Color), typeof(GlareFrame), new PropertyMetadata(OnEndColorChanged));
		public static readonly DependencyProperty StartColorOffsetProperty = DependencyProperty.Register("StartColorOffset", typeof(double), typeof(GlareFrame), new PropertyMetadata(OnStartColorOffsetChanged));
		public static readonly DependencyProperty MiddleColorOffsetProperty = DependencyProperty.Register("MiddleColorOffset", typeof(double), typeof(GlareFrame), new PropertyMetadata(OnMiddleColorOffsetChanged));
		public static readonly DependencyProperty EndColorOffsetProperty = DependencyProperty.Register("EndColorOffset", typeof(double), typeof(GlareFrame), new PropertyMetadata(OnEndColorOffsetChanged));
		public GlareFrame()
			: base() {
			// Makes WPF look up the default style keyed by this type, which supplies the template
			// holding the named parts.
			this.DefaultStyleKey = typeof(GlareFrame);
		}
		/// <summary>
		/// Rewrites all three stops from the current property values, not just the one that
		/// changed; a missing stop is skipped, so a template with only some parts still works.
		/// Example: with offsets 0, 0.5 and 1 the middle stop sits halfway along the gradient.
		/// </summary>
		void ProcessBackground() {
			if(_StartGradientStop != null) {
				_StartGradientStop.Color = StartColor;
				_StartGradientStop.Offset = StartColorOffset;
			}
			if(_MiddleGradientStop != null) {
				_MiddleGradientStop.Color = MiddleColor;
				_MiddleGradientStop.Offset = MiddleColorOffset;
			}
			if(_EndGradientStop != null) {
				_EndGradientStop.Color = EndColor;
				_EndGradientStop.Offset = EndColorOffset;
			}
		}
		#region DependencyProperties
		/// <summary>
		/// The static callbacks unbox the old and new values and hand them to the instance's
		/// virtual handler, which derived classes may override.
		/// </summary>
		static void OnStartColorChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnStartColorChanged((Color)args.OldValue, (Color)args.NewValue);
		}
		static void OnMiddleColorChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnMiddleColorChanged((Color)args.OldValue, (Color)args.NewValue);
		}
		static void OnEndColorChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnEndColorChanged((Color)args.OldValue, (Color)args.NewValue);
		}
		static void OnStartColorOffsetChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnStartColorOffsetChanged((double)args.OldValue, (double)args.NewValue);
		}
		static void OnMiddleColorOffsetChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnMiddleColorOffsetChanged((double)args.OldValue, (double)args.NewValue);
		}
		static void OnEndColorOffsetChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GlareFrame)obj).OnEndColorOffsetChanged((double)args.OldValue, (double)args.NewValue);
		}
		/// <summary>
		/// The old and new values are ignored; any change triggers a full refresh of all stops.
		/// </summary>
		protected virtual void OnStartColorChanged(Color oldValue, Color newValue) {
			ProcessBackground();
		}
		protected virtual void OnMiddleColorChanged(Color oldValue, Color newValue) {
			ProcessBackground();
		}
		protected virtual void OnEndColorChanged(Color oldValue, Color newValue) {
			ProcessBackground();
		}
		protected virtual void OnStartColorOffsetChanged(double oldValue, double newValue) {
			ProcessBackground();
		}
		protected virtual void OnMiddleColorOffsetChanged(double oldValue, double newValue) {
			ProcessBackground();
		}
		protected virtual void OnEndColorOffsetChanged(double oldValue, double newValue) {
			ProcessBackground();
		}
		#endregion
		#region standard stuff
		/// <summary>
		/// Re-resolves the parts on every template application, so a replaced template gets fresh
		/// references, then pushes values that were set before the template existed.
		/// </summary>
		public override void OnApplyTemplate() {
			base.OnApplyTemplate();
			_StartGradientStop = this.GetTemplateChild(StartGradientStopName) as GradientStop;
			_MiddleGradientStop = this.GetTemplateChild(MiddleGradientStopName) as GradientStop;
			_EndGradientStop = this.GetTemplateChild(EndGradientStopName) as GradientStop;
			_Brush = this.GetTemplateChild(BrushName) as Brush;
			ProcessBackground();
		}
		/// <summary>
		/// The named brush part from the template, or null before OnApplyTemplate or when the
		/// element with that name is not a Brush.
		/// </summary>
		public Brush Brush { get { return _Brush; } }
		public Color StartColor {
			get { return (Color)GetValue(StartColorProperty); }
			set { SetValue(StartColorProperty, value); }
		}
		public Color EndColor {
			get { return (Color)GetValue(EndColorProperty); }
			set { SetValue(EndColorProperty, value); }
		}
		public Color MiddleColor {
			get { return (Color)GetValue(MiddleColorProperty); }
			set { SetValue(MiddleColorProperty, value); }
		}
		public double StartColorOffset {
			get { return (double)GetValue(StartColorOffsetProperty); }
			set { SetValue(StartColorOffsetProperty, value); }
		}
		public double EndColorOffset {
			get { return (double)GetValue(EndColorOffsetProperty); }
			set { SetValue(EndColorOffsetProperty, value); }
		}
		public double MiddleColorOffset {
			get { return (double)GetValue(MiddleColorOffsetProperty); }
			set { SetValue(MiddleColorOffsetProperty, value); }
		}
		#endregion
	}
	#endregion
}
