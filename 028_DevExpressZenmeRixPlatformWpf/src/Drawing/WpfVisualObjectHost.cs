/*
 * Hosts platform visual objects inside a WPF Panel. Add wraps each object in a
 * WpfDrawingVisualImpl and renders it once into a DrawingVisual through a WpfDrawingSurface. It
 * then places the wrapper with Canvas attached properties, sizes it from the object's GetSize, and
 * appends it to both the panel's children and an internal list. Remove uses one index for both
 * collections, so the panel must hold only this host's visuals, in the same order. The Render
 * overloads draw the hosted objects again onto another surface, either all of them or only those
 * whose placement intersects the given bounds.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.ZenmeRix.Platform.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Rect = DevExpress.ZenmeRix.Platform.Drawing.Rect;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	#region WpfVisualObjectHost
	class WpfVisualObjectHost : IVisualObjectHost {	
		/// <summary>
		/// Container children and _Visuals are kept in step: the same items in the same order.
		/// </summary>
		Panel _Container;
		List<WpfDrawingVisualImpl> _Visuals;
		public WpfVisualObjectHost(Panel container) {
			_Container = container;
			_Visuals = new List<WpfDrawingVisualImpl>();
		}
		void Render(IDrawingSurface surface, IVisualObject obj) {
			obj.Render(surface);
		}
		DrawingVisual RenderVisualObj(WpfDrawingVisualImpl visualImpl, IVisualObject obj) {
			DrawingVisual drawingVisual = new DrawingVisual();
			// The surface is disposed as soon as the object has drawn, before the DrawingVisual is
			// attached to the wrapper.
			using(WpfDrawingSurface surface = new WpfDrawingSurface(visualImpl, drawingVisual))
				Render(surface, obj);
			visualImpl.AddDrawingVisual(drawingVisual);
			return drawingVisual;
		}
		WpfDrawingVisualImpl CreateVisual(IVisualObject obj) {
			WpfDrawingVisualImpl visual = new WpfDrawingVisualImpl(obj);
			RenderVisualObj(visual, obj);
			return visual;
		}
		void SetLocationAndSize(WpfDrawingVisualImpl visual, IVisualObject obj, ILocationProvider location) {
			Point loc = location.GetLocation();
			// Canvas.Left and Canvas.Top take effect only when the container lays out as a Canvas.
			Canvas.SetLeft(visual, (double)loc.X);
			Canvas.SetTop(visual, (double)loc.Y);
			Size size = obj.GetSize();
			visual.Width = (double)size.Width;
			visual.Height = (double)size.Height;
		}
		/// <summary>
		/// Rebuilds the visual's rectangle from the Canvas position and size set in Add; a null
		/// visual counts as out of view.
		/// </summary>
		bool IsInView(WpfDrawingVisualImpl visual, Rect bounds) {
			if(visual == null) return false;
			double left = Canvas.GetLeft(visual);
			double top = Canvas.GetTop(visual);
			var rect = new Rect(left, top, visual.Width, visual.Height);
			return rect.IntersectsWith(bounds);
		}
		void RenderVisuals(IDrawingSurface surface, IEnumerable<WpfDrawingVisualImpl> visuals) {
			if(visuals == null) return;
			foreach(var visual in visuals)
				Render(surface, visual.VisualObject);
		}
		void RenderVisuals(IDrawingSurface surface, IEnumerable<WpfDrawingVisualImpl> visuals, Rect bounds) {
			if(visuals == null) return;
			foreach(var visual in visuals)
				if(IsInView(visual, bounds))
					Render(surface, visual.VisualObject);
		}
	#region IVisualObjectHost Members
		public void Add(Point point, IVisualObject obj) {
			DefaultLocationProvider location = new DefaultLocationProvider(point);
			Add(location, obj);
		}
		public void Add(ILocationProvider location, IVisualObject obj) {				
			WpfDrawingVisualImpl visual = CreateVisual(obj);
			SetLocationAndSize(visual, obj, location);
			_Container.Children.Add(visual);
			_Visuals.Add(visual);
		}
		public int FindDrawingVisual(IVisualObject obj) {
			if(_Visuals == null || _Visuals.Count == 0)
				return -1;
			// Matches by reference, since both operands are interface-typed. The first match wins,
			// and -1 means the object is not found.
			Predicate<WpfDrawingVisualImpl> match = delegate(WpfDrawingVisualImpl visual) {
				return visual != null && visual.VisualObject == obj;
			};
			return _Visuals.FindIndex(match);
		}
		public bool Contains(IVisualObject obj) {
			int foundVisualIndex = FindDrawingVisual(obj);
			return foundVisualIndex >= 0;
		}
		public void Remove(IVisualObject obj) {
			int foundVisualIndex = FindDrawingVisual(obj);
			// An object that is not hosted is ignored.
			if(foundVisualIndex < 0)
				return;
			_Container.Children.RemoveAt(foundVisualIndex);
			_Visuals.RemoveAt(foundVisualIndex);
		}
		public void Clear() {
			_Container.Children.Clear();
			_Visuals.Clear();
		}
		/// <summary>
		/// Lazy iterator that reads the list while enumerating, so adding or removing objects
		/// during the loop makes List throw.
		/// </summary>
		public IEnumerable<IVisualObject> GetVisualObjects() {
			if(_Visuals == null || _Visuals.Count == 0)
				yield break;
			foreach(var visual in _Visuals) {
				yield return visual.VisualObject;
			}
		}
		public void Render(IDrawingSurface surface) {
			RenderVisuals(surface, _Visuals);			
		}
		public void Render(IDrawingSurface surface, Rect bounds) {
			RenderVisuals(surface, _Visuals, bounds);
		}
		public int Count {
			get {
				if(_Visuals != null)
					return _Visuals.Count;
				return 0;
			}
		}
		public void SetClipRegions(IClipRegionValidator validator) {
			return;
		}
	#endregion
	}
	#endregion
	#region WpfVisualObjectHostProvider
	class WpfVisualObjectHostProvider : IVisualObjectHostProvider {		
		/// <summary>
		/// Any context that is not a Panel, null included, gives no host.
		/// </summary>
		public IVisualObjectHost CreateVisualObjectHost<T>(T context) {
			Panel container = context as Panel;
			if(container == null) return null;
			return new WpfVisualObjectHost(container);
		}
	}
	#endregion
}
