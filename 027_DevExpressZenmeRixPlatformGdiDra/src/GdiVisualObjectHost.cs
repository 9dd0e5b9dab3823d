/*
 * Hosts a set of visual objects for a GDI-backed control and keeps each one wrapped in a
 * GdiDrawingVisual inside an ordered list. Adding an object builds and pre-renders its wrapper,
 * places it, appends it and invalidates it. Removing or clearing invalidates each wrapper before
 * closing it. Rendering walks the list in insertion order and passes each wrapper the surface as
 * an IDrawingActionContainter, and can skip wrappers that fall outside a given rectangle.
 * Host-level invalidation goes to the listener given at construction, and the provider builds a
 * host only for a context that is both a listener and a Control.
 */
#region Using Directives

using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;

using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;
using DevExpress.ZenmeRix.Platform.Drawing;


#endregion

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {

    internal class GdiVisualObjectHost : IVisualObjectHost {
        /// <summary>
        /// Receives host-level invalidation requests; when it is null, both Invalidate overloads do
        /// nothing.
        /// </summary>
        IInvalidationListener _Listener;
        /// <summary>
        /// Wrappers in insertion order, which is also drawing order; Add does not reject
        /// duplicates, and lookups find an object's first wrapper.
        /// </summary>
        List<GdiDrawingVisual> _Children;
        public GdiVisualObjectHost(IInvalidationListener listener) {
            _Listener = listener;
            _Children = new List<GdiDrawingVisual>();
        }
        GdiDrawingVisual CreateDrawingVisualForObject(IVisualObject obj) {
            GdiDrawingVisual vis = new GdiDrawingVisual(this, obj);
            vis.PreRender();
            return vis;
        }
        /// <summary>
        /// A visual counts as visible only when it exists, is not flagged as outside the view, and
        /// its bounds overlap the requested rectangle.
        /// </summary>
        bool IsInView(GdiDrawingVisual visual, Rect bounds) {
            if (visual == null) return false;
            if (visual.IsOutsideViewBounds()) return false;
            return visual.GetBounds().IntersectsWith(bounds);
        }
        void RenderVisuals(IDrawingSurface surface, IEnumerable<GdiDrawingVisual> visuals) {
            if (visuals == null) return;
            IDrawingActionContainter container = surface as IDrawingActionContainter;
            if (container == null) return;
            foreach (GdiDrawingVisual visual in visuals) {
                visual.Render(container);
            }
        }
        void RenderVisuals(IDrawingSurface surface, IEnumerable<GdiDrawingVisual> visuals, Rect bounds) {
            if (visuals == null) return;
            IDrawingActionContainter container = surface as IDrawingActionContainter;
            if (container == null) return;
            foreach (GdiDrawingVisual visual in visuals) {
                // Visuals that fail the visibility test are skipped, and an exception from one
                // visual's rendering is discarded so the rest of the list still draws.
                if (IsInView(visual, bounds)) {
                    try {
                        visual.Render(container);
                    }
                    catch { }
                }
            }
        }
        void InvalidateAndCloseVisuals() {
            foreach (GdiDrawingVisual visual in _Children) {
                visual.Invalidate();
                visual.Close();
            }
        }
        /// <summary>
        /// Wraps a fixed point in a DefaultLocationProvider so both overloads share one path.
        /// </summary>
        public void Add(Point point, IVisualObject obj) {
            Add(new DefaultLocationProvider(point), obj);
        }
        /// <summary>
        /// The wrapper is pre-rendered before it gets its location, and it is invalidated only
        /// after it joins the list.
        /// </summary>
        public void Add(ILocationProvider point, IVisualObject obj) {
            GdiDrawingVisual visual = CreateDrawingVisualForObject(obj);
            if (visual == null) return;
            visual.SetLocation(point);
            _Children.Add(visual);
            visual.Invalidate();
        }
        /// <summary>
        /// Matches by reference on the wrapped object and returns the first matching index, or -1
        /// when the object is absent or the list is empty.
        /// </summary>
        public int FindDrawingVisual(IVisualObject obj) {
            if (_Children == null || _Children.Count == 0) return -1;
            Predicate<GdiDrawingVisual> predicate = (GdiDrawingVisual gdiVisual) => {
                return gdiVisual != null && gdiVisual.VisualObject == obj;
            };
            return _Children.FindIndex(predicate);
        }
        public bool Contains(IVisualObject obj) {
            int index = FindDrawingVisual(obj);
            return index >= 0;
        }
        /// <summary>
        /// The wrapper is invalidated while it is still listed, then removed, then closed; an
        /// object that is not found is ignored.
        /// </summary>
        public void Remove(IVisualObject obj) {
            int index = FindDrawingVisual(obj);
            if (index < 0) return;
            GdiDrawingVisual visual = _Children[index];
            visual.Invalidate();
            _Children.RemoveAt(index);
            visual.Close();
        }
        /// <summary>
        /// Each wrapper is invalidated and closed before the list is emptied.
        /// </summary>
        public void Clear() {
            InvalidateAndCloseVisuals();
            _Children.Clear();
        }
        /// <summary>
        /// Lazily yields the wrapped objects in drawing order; if Add or Remove changes the list
        /// during enumeration, List&lt;T&gt; throws.
        /// </summary>
        public IEnumerable<IVisualObject> GetVisualObjects() {
            if (_Children == null || _Children.Count == 0) yield break;
            foreach (GdiDrawingVisual visual in _Children) {
                yield return visual.VisualObject;
            }
        }
        /// <summary>
        /// Draws every wrapper with no culling, and a surface that is not an
        /// IDrawingActionContainter draws nothing; unlike the bounded overload, an exception from
        /// one wrapper ends the loop.
        /// </summary>
        public void Render(IDrawingSurface surface) {
            IDrawingActionContainter container = surface as IDrawingActionContainter;
            if (container == null) return;
            foreach (GdiDrawingVisual visual in _Children) {
                visual.Render(container);
            }
        }
        public void Render(IDrawingSurface surface, Rect bounds) {
            RenderVisuals(surface, _Children, bounds);
        }
        /// <summary>
        /// Passes the validator to each wrapper in order; a null validator or an empty list is a
        /// no-op.
        /// </summary>
        public void SetClipRegions(IClipRegionValidator validator) {
            if (validator == null) return;
            if (_Children == null || _Children.Count == 0) return;
            foreach (GdiDrawingVisual visual in _Children) {
                visual.SetClipRegions(validator);
            }
        }
        public void Invalidate() {
            if (_Listener != null)
                _Listener.Invalidate();
        }
        public void Invalidate(Rect rect) {
            if (_Listener != null)
                _Listener.Invalidate(rect);
        }
        public int Count {
            get {
                if (_Children != null)
                    return _Children.Count;
                return 0;
            }
        }
    }

    /// <summary>
    /// Returns null unless the context is both an IInvalidationListener and a WinForms Control; the
    /// context itself becomes the host's listener.
    /// </summary>
    internal class GdiVisualObjectHostProvider : IVisualObjectHostProvider {
        public IVisualObjectHost CreateVisualObjectHost<T>(T context) {
            IInvalidationListener listener = context as IInvalidationListener;
            if (listener == null) return null;
            Control ctrl = context as Control;
            if (ctrl == null) return null;
            return new GdiVisualObjectHost(listener);
        }
    }
}
