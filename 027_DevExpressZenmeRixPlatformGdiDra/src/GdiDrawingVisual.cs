/*
 * Records the drawing actions that a visual object emits while rendering onto a GdiDrawingSurface,
 * then replays them into any action container, translated to the object's location. The object is
 * re-recorded only when its size differs from the size at the last recording. The bounds from the
 * last render are kept so that Invalidate can repaint the union of the old and new areas. Objects
 * that render their own background draw straight into their own Graphics and get a cached
 * background snapshot drawn beneath them. SetLocation must be called before Render, and after
 * Close GetBounds returns Empty and Invalidate does nothing.
 */
using System;
using System.Collections.Generic;

using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	class GdiDrawingVisual : IDrawingActionContainter {
		ILocationProvider _Location;
		GdiVisualObjectHost _Host;
		IVisualObject _Obj;
		List<DrawingAction> _Actions;
		/// <summary>
		/// Size at the last PreRender. NeedToRepaint compares against it.
		/// </summary>
		Size _RenderedSize;
		/// <summary>
		/// Bounds at the last render. Invalidate joins them with the current bounds so the area the
		/// object left is repainted too.
		/// </summary>
		Rect _RenderedBounds;
		/// <summary>
		/// Snapshot captured on the first RenderBackground call and drawn on every later call. It
		/// is never reset here.
		/// </summary>
		System.Drawing.Bitmap _BackgroundImage;
		/// <summary>
		/// Rect.Empty means "not computed yet". GetBackgroundImageRect recomputes the rect while it
		/// stays empty.
		/// </summary>
		Rect _ImageRect = Rect.Empty;
		public GdiDrawingVisual(GdiVisualObjectHost host, IVisualObject obj) {
			_Host = host;
			_Obj = obj;
			_Actions = new List<DrawingAction>();
			// A zero rendered size makes the first Render record, unless the object's own size is
			// also zero. In that case the action list stays empty.
			_RenderedSize = Size.Zero;
			_RenderedBounds = Rect.Zero;
		}
		void IDrawingActionContainter.AddDrawingAction(DrawingAction action) {
			_Actions.Add(action);
		}
		void IDrawingActionContainter.BindProperty(Property p) {
			// Each bound property gets its own provider, whose SetValue invalidates this visual.
			GdiPropertyValueProvider provider = new GdiPropertyValueProvider(this);
			p.RegisterValueProvider(provider);
		}
		object IDrawingActionContainter.BeginContainer(Point location, Size size) {
			// No container state is kept here, so actions added between BeginContainer and
			// EndContainer land in the same flat list.
			return null;
		}
		void IDrawingActionContainter.EndContainer(object obj) { }
		void IDrawingActionContainter.Close() { }
		bool NeedToRepaint(Size size) {
			return size.Width != _RenderedSize.Width || size.Height != _RenderedSize.Height;
		}
		internal void PreRender() {
			// The list is cleared first so actions from an earlier recording are not replayed
			// twice.
			_Actions.Clear();
			using(var surface = new GdiDrawingSurface(this)) {
				_Obj.Render(surface);
			}
			// Storing the size here is what stops the next Render from recording again when the
			// size is unchanged.
			_RenderedSize = _Obj.GetSize();
			_RenderedBounds = GetBounds();
		}
		internal bool IsOutsideViewBounds() {
			if(_Obj == null) return false;
			return _Obj.IsOutsideViewBounds();
		}
		void RenderBackground(IDrawingActionContainter container) {
			var bgObj = _Obj as IBackgroundRenderedObject;
			if(bgObj == null) return;
			var rect = GetBackgroundImageRect();
			if(rect.IsEmpty) return;
			// The first call only captures the image and draws nothing. The snapshot is drawn from
			// the second call onward.
			if(_BackgroundImage == null) {
				var img = bgObj.GetImageFromRect(rect);
				_BackgroundImage = GdiUtils.ToGdiImage(img) as System.Drawing.Bitmap;
				return;
			}
			// The source rectangle starts at 0,0 with the destination's size, so the bitmap is
			// drawn one to one.
			var action = new DrawImageAction(_BackgroundImage, (System.Drawing.RectangleF)GdiUtils.ToGdiRectangleF(rect), new System.Drawing.RectangleF(0, 0, (float)rect.Width, (float)rect.Height));
			container.AddDrawingAction(action);
		}
		bool WasRemoved() {
			var loc = _Location.GetLocation();
			// A zero size or a location at the origin counts as removed.
			if(_Obj.GetSize().IsZero || loc.IsZero) return true;
			return false;
		}
		Rect GetBackgroundImageRect() {
			if(_ImageRect == Rect.Empty) _ImageRect = GetBackgroundImageRectBase();
			return _ImageRect;
		}
		Rect GetBackgroundImageRectBase() {
			if(WasRemoved())  return Rect.Empty;
			var loc = _Location.GetLocation();
			var size = _Obj.GetSize();
			if(size.IsZero || loc.IsZero) return Rect.Empty;
			var rect = new Rect(loc, size);
			var renderedBounds = GetBounds();
			// Grows the rect by the ceilings of the bounds' width and height. For example, bounds
			// of 20.5 × 20 give Inflate arguments of 21 and 20.
			rect.Inflate(Math.Ceiling(renderedBounds.Width), Math.Ceiling(renderedBounds.Height));
			var obj = _Obj as IBackgroundRenderedObject;
			if(obj != null) {
				double clientWidth = obj.ClientWidth;
				double clientHeight = obj.ClientHeight;
				// Trims the rect to the client area. For example, X = 90 with a width of 30 and a
				// client width of 100 leaves a width of 10.
				if(rect.Right > clientWidth)
					rect.Width = clientWidth - rect.X;
				if(rect.Bottom > clientHeight)
					rect.Height = clientHeight - rect.Y;
				// Nothing is left inside the client area, so no background is captured.
				if(rect.Width <= 0 || rect.Height <= 0) return Rect.Empty;
			}
			return rect;
		}
		internal void Render(IDrawingActionContainter container) {
			var size = _Obj.GetSize();
			// A change that keeps the size reuses the recorded actions.
			if(NeedToRepaint(size)) {
				PreRender();
			}
			var loc = _Location.GetLocation();
			// The background is added outside the container, so its rect stays in the caller's
			// coordinates and it lies under the object's actions.
			RenderBackground(container);
			object containerState = container.BeginContainer(loc, size);
			try {
				foreach(var action in _Actions) {
					container.AddDrawingAction(action);
				}
			}
			finally {
				// Runs even if an action throws, so the container is always closed.
				container.EndContainer(containerState);
			}
			_RenderedBounds = GetBounds();
		}
		Rect Ceiling(Rect rect) {
			if(rect.IsEmpty) return rect;
			double x, y;
			var variablePointF = rect.Location;
			x = variablePointF.X;
			y = rect.Location.Y;
			// Rounds away from zero. For example, (-1.2, 3.4, 5.1, 6) becomes (-2, 4, 6, 6).
			if(x < 0) x = -Math.Ceiling(-x); else x = Math.Ceiling(x);
			if(y < 0) y = -Math.Ceiling(-y); else y = Math.Ceiling(y);
			return new Rect(x, y, Math.Ceiling(rect.Width), Math.Ceiling(rect.Height));
		}
		public Rect GetBounds() {
			if(_Obj == null || _Location == null) return Rect.Empty;
			var location = _Location.GetLocation();
			var size = _Obj.GetSize();
			Rect bounds = new Rect(location, size);
			// For an IVisualObjectSize, the first non-empty action bounds replace the
			// location-and-size rect instead of being joined with it.
			bool initialized = _Obj is IVisualObjectSize;
			if(_Actions != null) {
				Rect actBounds;
				foreach (var action in _Actions) {
					actBounds = action.GetBounds(size);
					if(actBounds.IsEmpty) continue;
					// Action bounds are relative to the object, so they are shifted to its
					// location.
					actBounds = actBounds.Offset(location);
					if(initialized) {
						bounds = actBounds;
						initialized = false;
						continue;
					}
					bounds = bounds.Combine(actBounds);
				}
			}
			return bounds;
		}
		public void Close() {
			_Location = null;
			_Host = null;
			_Obj = null;
			if(_Actions != null)
				_Actions.Clear();
			_Actions = null;
		}
		/// <summary>
		/// Returns true when the object was redrawn directly into its own Graphics, so the host
		/// needs no invalidation. If the object was removed, bounds are widened by the last
		/// background rect so its pixels get repainted.
		/// </summary>
		bool InvalidateBackgroundRenderedObject(ref Rect bounds) {
			var visObj = _Obj as IBackgroundRenderedObject;
			if(visObj != null && !WasRemoved()) {
				var iGraphics = visObj.Graphics as System.Drawing.Graphics;
				if(iGraphics != null) {
					// The clip is cleared so the whole object draws, then restored in the finally
					// block.
					var clip = iGraphics.Clip;
					try {
						iGraphics.ResetClip();
						var graphicsContainer = new GdiGraphicsActionContainer(iGraphics);
						Render(graphicsContainer);
						return true;
					}
					finally {
						if(clip != null)
							iGraphics.SetClip(clip, System.Drawing.Drawing2D.CombineMode.Replace);
					}
				}
			}
			if(visObj != null && WasRemoved() && !_ImageRect.IsEmpty) {
				bounds = bounds.Combine(_ImageRect);
			}
			return false;
		}
		public void Invalidate() {
			if(_Host == null) return;
			// Old and new bounds are joined so both the vacated area and the new area repaint.
			var rect1 = _RenderedBounds;
			var newBounds = GetBounds();
			try {
				if(!rect1.IsEmpty) {
					newBounds = newBounds.Combine(rect1);
				}
				if(!newBounds.IsEmpty) {
					if(InvalidateBackgroundRenderedObject(ref newBounds)) return;
					_Host.Invalidate(newBounds);
				}
				else {
					// Empty bounds fall back to invalidating the whole host, as does any
					// exception.
					_Host.Invalidate();
				}
			}
			catch { _Host.Invalidate(); }
		}
		public void SetLocation(ILocationProvider location) {
			_Location = location;
		}
		public IVisualObject VisualObject { get { return _Obj; } }
		internal void SetClipRegions(IClipRegionValidator validator) {
			if(_Obj == null) return;
			_Obj.SetClipRegions(validator);
		}
	}
}
