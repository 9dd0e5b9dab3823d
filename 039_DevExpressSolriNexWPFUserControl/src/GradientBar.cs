/*
 * Hosts gradient markers as the items of an ItemsControl and lets the user add, drag and remove
 * stops along a bar. Template parts supply a host panel used for coordinates, a line panel whose
 * clicks add markers, and a brush that each marker is activated against. Positions convert between
 * a 0-to-1 offset and pixels through the host width: dragging updates Canvas.Left and Offset, and
 * dragging below the host removes the marker. Marker Activated, Deactivating and Changed events
 * are relayed as StopAdded, StopRemoved and StopChanged, carrying the marker's stop, and one
 * marker at a time is active.
 */
namespace DevExpress.SolriNex.WPFUserControls {
	using System;
	using System.Collections.Generic;
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Markup;
	using System.Windows.Input;
	using System.Windows.Shapes;
	using DevExpress.SolriNex.WPFUserControls.ColorProcessing;

	#region GradientBar
	[TemplatePart(Name = HostName, Type = typeof(Panel))]
	[TemplatePart(Name = LineName, Type = typeof(Panel))]
	[TemplatePart(Name = BrushName, Type = typeof(GradientBrush))]
	public class GradientBar : ItemsControl {
		public static readonly DependencyProperty HueProperty = DependencyProperty.Register("Hue", typeof(double), typeof(GradientBar), new PropertyMetadata(OnHueChanged));
		public const string BrushName = "brush";
		public const string HostName = "host";
		public const string LineName = "line";
		Panel _Host;
		Panel _Line;
		GradientBrush _Brush;
		/// <summary>
		/// The marker being dragged while it holds mouse capture; null when no drag is in progress.
		/// </summary>
		GradientMarker _CapturedMarker;
		GradientMarker _ActiveMarker;
		/// <summary>
		/// Where the pointer grabbed the captured marker, in the marker's own coordinates, so
		/// dragging keeps that point under the cursor.
		/// </summary>
		Point _MarkerMousePos;
		/// <summary>
		/// The fixed seed makes every instance produce the same color sequence from GetRandomColor.
		/// </summary>
		Random rnd = new Random(123456789);
		public GradientBar()
			: base() {
			this.DefaultStyleKey = typeof(GradientBar);
		}
		/// <summary>
		/// Attached when a container is prepared and detached when it is cleared, so a removed
		/// marker no longer drives the bar.
		/// </summary>
		void HookItemEvents(GradientMarker marker) {
			if(marker == null)
				return;
			marker.MouseDown += ehMarkerMouseDown;
			marker.MouseUp += ehMarkerMouseUp;
			marker.MouseMove += ehMarkerMouseMove;
			marker.Activated += ehMarkerActivated;
			marker.Deactivating += ehMarkerDeactivated;
			marker.Changed += ehMarkerChanged;
		}
		void UnHookItemEvents(GradientMarker marker) {
			if(marker == null)
				return;
			marker.MouseDown -= ehMarkerMouseDown;
			marker.MouseUp -= ehMarkerMouseUp;
			marker.MouseMove -= ehMarkerMouseMove;
			marker.Activated -= ehMarkerActivated;
			marker.Deactivating -= ehMarkerDeactivated;
			marker.Changed -= ehMarkerChanged;
		}
		void StopMarkerMotion() {
			if(_CapturedMarker == null)
				return;
			_CapturedMarker.ReleaseMouseCapture();
			_CapturedMarker = null;
		}
		/// <summary>
		/// Clamps X to the host's pixel range and flags removal when Y reaches or passes the host's
		/// bottom edge; with no host the point is left unchanged. Example: for a host 200 wide and
		/// 30 high, pos (250, 40) becomes X 199 with removeMarker true.
		/// </summary>
		void ValidateMarkerPos(ref Point pos, out bool removeMarker) {
			removeMarker = false;
			if(_Host == null)
				return;
			if(pos.X < 0)
				pos.X = 0;
			if(pos.X >= _Host.ActualWidth)
				pos.X = _Host.ActualWidth - 1;
			if(pos.Y >= _Host.ActualHeight)
				removeMarker = true;
		}
		/// <summary>
		/// Picks the marker to activate after the given one leaves: the following item, wrapping
		/// from the last back to the first. A null or unknown marker yields the first; a single
		/// item yields null, so removing the only marker leaves none active.
		/// </summary>
		GradientMarker GetNextMarker(GradientMarker marker) {
			if(marker == null)
				return FirstMarker;
			int iIndex = Items.IndexOf(marker);
			if(iIndex < 0)
				return FirstMarker;
			int iCount = Items.Count;
			if(iCount <= 1)
				return null;
			iIndex++;
			if(iIndex >= iCount)
				return FirstMarker;
			return Items[iIndex] as GradientMarker;
		}
		/// <summary>
		/// Every new marker becomes the active one.
		/// </summary>
		void AddMarker(GradientMarker marker) {
			Items.Add(marker);
			ActiveMarker = marker;
		}
		GradientMarker AddNewMarker(double markerOffset, Color color) {
			GradientMarker marker = new GradientMarker(markerOffset, color);
			AddMarker(marker);
			return marker;
		}
		GradientMarker AddNewMarker(double markerOffset) {
			// Markers created without a color take the bar's Hue.
			GradientMarker marker = new GradientMarker(markerOffset, Hue);
			AddMarker(marker);
			return marker;
		}
		Color GetRandomColor() {
			byte[] cArray = new byte[3];
			rnd.NextBytes(cArray);
			return Color.FromArgb(255, cArray[0], cArray[1], cArray[2]);
		}
		/// <summary>
		/// The offset is the position as a fraction of the width, e.g. x 50 on a 200-wide host
		/// gives 0.25; GetLocationFromOffset is the inverse. A NaN width gives 0.
		/// </summary>
		double GetOffsetFromLocation(double width, double pos) {
			if(double.IsNaN(width))
				return 0;
			return pos / width;
		}
		double GetLocationFromOffset(double width, double offset) {
			if(double.IsNaN(width))
				return 0;
			return offset * width;
		}
		/// <summary>
		/// Spreads items evenly by index when they carry no offset of their own: with 3 items,
		/// indexes 0, 1 and 2 give 0, 0.5 and 1. A lone item, or one not in Items, gives 0.
		/// </summary>
		double GetOffsetFromIndex(object item) {
			if(item == null || !Items.Contains(item))
				return 0;
			int iCount = Items.Count;
			int iIndex = Items.IndexOf(item);
			if(iCount <= 1)
				return 0;
			return (double)iIndex / (double)(iCount - 1);
		}
		double GetIntensityFromIndex(object item) {
			return GetOffsetFromIndex(item);
		}
		/// <summary>
		/// Fallback order: the marker's own non-NaN Hue, then the hue of a Color item via HSV, then
		/// the bar's Hue.
		/// </summary>
		double GetHueFromItem(object item) {
			GradientMarker marker = item as GradientMarker;
			if(marker != null && !double.IsNaN(marker.Hue))
				return marker.Hue;
			if(item is Color) {
				Color clr = (Color)item;
				return HSV.FromRGB(clr).Hue;
			}
			return Hue;
		}
		/// <summary>
		/// Follows the same order as the hue lookup, but ends with the index spread instead of a
		/// bar-wide value.
		/// </summary>
		double GetIntensityFromItem(object item) {
			GradientMarker marker = item as GradientMarker;
			if(marker != null && !double.IsNaN(marker.Intensity))
				return marker.Intensity;
			if(item is Color) {
				Color clr = (Color)item;
				return HSV.FromRGB(clr).Value;
			}
			return GetIntensityFromIndex(item);
		}
		double GetOffsetFromItem(object item) {
			GradientMarker marker = item as GradientMarker;
			if(marker != null && !double.IsNaN(marker.Offset))
				return marker.Offset;
			return GetOffsetFromIndex(item);
		}
		void ProcessMarkers(Action<GradientMarker> func) {
			if(Items == null || func == null)
				return;
			foreach(object item in Items) {
				GradientMarker marker = item as GradientMarker;
				if(marker != null)
					func(marker);
			}
		}
		void ChangeHueForMarkers(double hue) {
			ProcessMarkers((marker) => {
				marker.Hue = hue;
			});
		}
		void ActivateMarkers(GradientBrush br) {
			ProcessMarkers((marker) => {
				marker.Activate(br);
			});
		}
		/// <summary>
		/// Repositions each marker from its stored offset, so resizing keeps markers at the same
		/// fraction of the width.
		/// </summary>
		void UpdateMarkerLocationsIfNeeded(double width) {
			ProcessMarkers((marker) => {
				double pos = Canvas.GetLeft(marker);
				double offset = marker.Offset;
				pos = GetLocationFromOffset(width, offset);
				Canvas.SetLeft(marker, pos);
			});
		}
		#region marker events
		/// <summary>
		/// Starts a drag: the pressed marker becomes active and captures the mouse, so moves
		/// outside it still arrive, and the grab point is recorded.
		/// </summary>
		void ehMarkerMouseDown(object sender, MouseButtonEventArgs e) {
			_CapturedMarker = sender as GradientMarker;
			if(_CapturedMarker == null)
				return;
			ActiveMarker = _CapturedMarker;
			_CapturedMarker.CaptureMouse();
			_MarkerMousePos = e.GetPosition(_CapturedMarker);
		}
		void ehMarkerMouseUp(object sender, MouseButtonEventArgs e) {
			StopMarkerMotion();
		}
		/// <summary>
		/// Subtracts the grab point so the marker's left edge, not the cursor, maps to the new
		/// position before clamping.
		/// </summary>
		void ehMarkerMouseMove(object sender, MouseEventArgs e) {
			if(_Host == null || _CapturedMarker == null)
				return;
			Point hostPoint = e.GetPosition(_Host);
			Point pos = new Point(hostPoint.X - _MarkerMousePos.X, hostPoint.Y - _MarkerMousePos.Y);
			bool removeMarker;
			ValidateMarkerPos(ref pos, out removeMarker);
			// The marker is kept in a local before StopMarkerMotion clears _CapturedMarker, and
			// capture is released before the marker leaves Items.
			if(removeMarker) {
				GradientMarker marker = _CapturedMarker;
				StopMarkerMotion();
				RemoveMarker(marker);
				return;
			}
			// Both the visual position and the offset change, and the offset is derived from the
			// clamped X.
			Canvas.SetLeft(_CapturedMarker, pos.X);
			_CapturedMarker.Offset = GetOffsetFromLocation(_Host.ActualWidth, pos.X);
		}
		void ehMarkerActivated(object sender, EventArgs e) {
			GradientMarker marker = sender as GradientMarker;
			if(marker == null)
				return;
			OnStopAdded(marker.Stop);
		}
		void ehMarkerDeactivated(object sender, EventArgs e) {
			GradientMarker marker = sender as GradientMarker;
			if(marker == null)
				return;
			OnStopRemoved(marker.Stop);
		}
		void ehMarkerChanged(object sender, EventArgs e) {
			GradientMarker marker = sender as GradientMarker;
			if(marker == null)
				return;
			OnStopChanged(marker.Stop);
		}
		#endregion
		#region Line
		/// <summary>
		/// A click on the line adds a marker at the clicked fraction of the host width, colored
		/// from the bar's Hue, and makes it active.
		/// </summary>
		void ehLineMouseDown(object sender, MouseButtonEventArgs e) {
			if(_Host == null)
				return;
			Point hostPoint = e.GetPosition(_Host);
			double offset = GetOffsetFromLocation(_Host.ActualWidth, hostPoint.X);
			AddMarker(offset);
		}
		#endregion
		/// <summary>
		/// Setting the same marker again does nothing and raises no event. Otherwise the old
		/// marker's IsActive is cleared before the new one's is set, and ActiveMarkerChanged fires
		/// even when the new value is null.
		/// </summary>
		protected void SetActiveMarker(GradientMarker marker) {
			if(_ActiveMarker == marker)
				return;
			if(_ActiveMarker != null)
				_ActiveMarker.IsActive = false;
			_ActiveMarker = marker;
			if(_ActiveMarker != null)
				_ActiveMarker.IsActive = true;
			OnActiveMarkerChanged();
		}
		#region HueProperty
		static void OnHueChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
			((GradientBar)obj).OnHueChanged((double)args.OldValue, (double)args.NewValue);
		}
		/// <summary>
		/// Overwrites Hue on every marker, discarding any hue a marker had of its own.
		/// </summary>
		protected virtual void OnHueChanged(double oldValue, double newValue) {
			ChangeHueForMarkers(Hue);
		}
		#endregion
		#region notifications
		/// <summary>
		/// Stop events are skipped when the marker has no stop or nobody is subscribed.
		/// </summary>
		protected void OnStopAdded(GradientStop stop) {
			if(stop != null && StopAdded != null)
				StopAdded(this, new GradientStopEventArgs(stop));
		}
		protected void OnStopRemoved(GradientStop stop) {
			if(stop != null && StopRemoved != null)
				StopRemoved(this, new GradientStopEventArgs(stop));
		}
		protected void OnStopChanged(GradientStop stop) {
			if(stop != null && StopChanged != null)
				StopChanged(this, new GradientStopEventArgs(stop));
		}
		protected void OnActiveMarkerChanged() {
			if(ActiveMarkerChanged != null)
				ActiveMarkerChanged(this, EventArgs.Empty);
		}
		#endregion
		#region override stuff
		/// <summary>
		/// Items that are already GradientMarkers serve as their own containers; anything else,
		/// such as a Color, gets a new GradientMarker as its container.
		/// </summary>
		protected override bool IsItemItsOwnContainerOverride(object item) {
			return item is GradientMarker;
		}
		protected override DependencyObject GetContainerForItemOverride() {
			return new GradientMarker();
		}
		/// <summary>
		/// Fills only the values that are still NaN, so explicit marker settings win over values
		/// derived from the item. Activation waits until the brush part exists; OnApplyTemplate
		/// later activates the markers found in Items.
		/// </summary>
		protected override void PrepareContainerForItemOverride(DependencyObject element, object item) {
			base.PrepareContainerForItemOverride(element, item);
			GradientMarker marker = element as GradientMarker;
			if(marker != null) {
				HookItemEvents(marker);
				if(Double.IsNaN(marker.Offset))
					marker.Offset = GetOffsetFromItem(item);
				if(Double.IsNaN(marker.Hue))
					marker.Hue = GetHueFromItem(item);
				if(Double.IsNaN(marker.Intensity))
					marker.Intensity = GetIntensityFromItem(item);
				if(_Brush != null)
					marker.Activate(_Brush);
			}
		}
		protected override void ClearContainerForItemOverride(DependencyObject element, object item) {
			base.ClearContainerForItemOverride(element, item);
			GradientMarker marker = element as GradientMarker;
			if(marker != null)
				marker.Deactivate();
			UnHookItemEvents(marker);
		}
		/// <summary>
		/// An empty bar gets markers at offsets 0 and 1. AddMarker returns null while there is no
		/// host part, so nothing is added before the template is applied and a later measure pass
		/// tries again.
		/// </summary>
		protected override Size MeasureOverride(Size constraint) {
			Size size = base.MeasureOverride(constraint);
			if(Items == null || Items.Count == 0) {
				AddMarker(0);
				AddMarker(1);
			}
			return size;
		}
		protected override Size ArrangeOverride(Size arrangeBounds) {
			Size size = base.ArrangeOverride(arrangeBounds);
			if(_Host != null)
				UpdateMarkerLocationsIfNeeded(_Host.ActualWidth);
			return size;
		}
		#endregion
		#region events
		public event EventHandler<GradientStopEventArgs> StopChanged;
		public event EventHandler<GradientStopEventArgs> StopAdded;
		public event EventHandler<GradientStopEventArgs> StopRemoved;
		public event EventHandler ActiveMarkerChanged;
		#endregion
		#region standard stuff
		/// <summary>
		/// The old line's handler is removed before the part is looked up again, so reapplying the
		/// template leaves no duplicate subscriptions.
		/// </summary>
		public override void OnApplyTemplate() {
			base.OnApplyTemplate();
			_Host = this.GetTemplateChild(HostName) as Panel;
			_Brush = this.GetTemplateChild(BrushName) as GradientBrush;
			if(_Line != null)
				_Line.MouseDown -= ehLineMouseDown;
			_Line = this.GetTemplateChild(LineName) as Panel;
			if(_Line != null)
				_Line.MouseDown += ehLineMouseDown;
			ActivateMarkers(_Brush);
		}
		/// <summary>
		/// Clears the capture reference and moves activation to the next marker before removing, so
		/// neither field points at a marker that is no longer in Items. When the active marker is
		/// the last item, activation wraps to the first.
		/// </summary>
		public void RemoveMarker(GradientMarker marker) {
			if(marker == null)
				return;
			if(marker == _CapturedMarker)
				_CapturedMarker = null;
			if(marker == ActiveMarker)
				ActiveMarker = GetNextMarker(marker);
			Items.Remove(marker);
		}
		/// <summary>
		/// Returns null without adding anything when the host part is missing, because the pixel
		/// position needs its width.
		/// </summary>
		public GradientMarker AddMarker(double markerOffset) {
			if(_Host == null)
				return null;
			double pos = GetLocationFromOffset(_Host.ActualWidth, markerOffset);
			GradientMarker marker = AddNewMarker(markerOffset);
			if(marker != null)
				Canvas.SetLeft(marker, pos);
			return marker;
		}
		public GradientMarker AddMarker(double markerOffset, Color color) {
			if(_Host == null)
				return null;
			double pos = GetLocationFromOffset(_Host.ActualWidth, markerOffset);
			GradientMarker marker = AddNewMarker(markerOffset, color);
			if(marker != null)
				Canvas.SetLeft(marker, pos);
			return marker;
		}
		/// <summary>
		/// Markers are gathered first because RemoveMarker changes Items, which cannot be changed
		/// while it is being enumerated.
		/// </summary>
		public void ClearMarkers() {
			List<GradientMarker> removeMarkers = new List<GradientMarker>();
			ProcessMarkers((m) => {
				removeMarkers.Add(m);
			});
			foreach(GradientMarker marker in removeMarkers)
				RemoveMarker(marker);
		}
		/// <summary>
		/// Returns the brush's own collection, not a copy, or a new empty collection when there is
		/// no brush part.
		/// </summary>
		public GradientStopCollection GetStops() {
			GradientBrush br = _Brush;
			if(br == null)
				return new GradientStopCollection();
			return br.GradientStops;
		}
		public void SelectFirstMarker() {
			ActiveMarker = FirstMarker;
		}
		public double Hue {
			get { return (double)GetValue(HueProperty); }
			set { SetValue(HueProperty, value); }
		}
		#endregion
		#region properties
		/// <summary>
		/// Null when there are no items or the first item is not a GradientMarker.
		/// </summary>
		public GradientMarker FirstMarker {
			get {
				if(Items.Count == 0)
					return null;
				return Items[0] as GradientMarker;
			}
		}
		public GradientMarker LastMarker {
			get {
				int iCount = Items.Count;
				if(iCount == 0)
					return null;
				return Items[iCount - 1] as GradientMarker;
			}
		}
		public GradientMarker ActiveMarker {
			get { return _ActiveMarker; }
			// The setter is private and goes through SetActiveMarker, so the IsActive flags and
			// the change event stay in step.
			private set { SetActiveMarker(value); }
		}
		#endregion
	}
	#endregion
	/// <summary>
	/// Carries the GradientStop of the marker behind a StopAdded, StopRemoved or StopChanged event.
	/// </summary>
	public class GradientStopEventArgs : EventArgs {
		GradientStop _Stop;
		public GradientStopEventArgs(GradientStop stop) {
			_Stop = stop;
		}
		public GradientStop Stop {
			get { return _Stop; }
		}
	}
}
