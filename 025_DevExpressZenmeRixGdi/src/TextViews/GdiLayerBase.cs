/*
 * Draws the adornments of one text view through GDI. It reads them from the adornment holder found
 * under this layer's Name and passes their visual objects to a platform visual-object host. The
 * holder and host are created on first use, and fetching the holder subscribes to its Changed
 * event, so later additions and removals reach the host. Render and ValidateClipRegion seed the
 * host from the holder before drawing or clipping. Close detaches from the holder and from the
 * selection event.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;
using Rect = DevExpress.ZenmeRix.Platform.Drawing.Rect;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
  internal abstract class GdiLayerBase {
    private TextView _TextView;
    private IVisualObjectHost _VisualObjectHost;
    private IAdornmentsHolder _Holder;
    private InvalidationListener _InvalidationListener;

    public abstract string Name { get; }

    /// <summary>
    /// Subscribes to selection changes on every text view; ehSelectionChanged filters them, and
    /// Close unsubscribes.
    /// </summary>
    public GdiLayerBase(TextView view) {
      _TextView = view;
      _InvalidationListener = new InvalidationListener(this);
      EventNexus.SelectionChanged += ehSelectionChanged;
    }
    void CalcVisualObjectHost() {
      if (_VisualObjectHost != null) return;
      // Reading Holder fetches the holder and attaches OnHolderChanged before the host exists.
      IAdornmentsHolder holder = Holder; // force holder creation
      _VisualObjectHost = PlatformEngine.CreateVisualObjectHost<InvalidationListener>(_InvalidationListener);
    }
    IAdornmentsHolder GetHolder(TextView textView) {
      return GetHolder(textView, this.Name);
    }
    IAdornmentsHolder GetHolder(TextView textView, string name) {
      if (textView == null)
        return null;
      AdornmentsHost adornmentsHost = textView.GetAdornmentsHost();
      if (adornmentsHost == null)
        return null;
      return adornmentsHost.FindHolder(name);
    }
    /// <summary>
    /// Seeds the host only while _Holder is still unset; after that, changes arrive through
    /// OnHolderChanged.
    /// </summary>
    void AddInitialAdornmentsInHolder() {
      if (_Holder != null)
        return;

      IAdornmentsHolder holder = Holder;
      if (holder == null)
        return;
      IEnumerable<TextViewAdornment> adornments = holder.GetAllAdornments();
      AddAdornments(adornments);
    }
    bool RangeIsVisible(TextView view, SourceRange range) {
      if (view == null || range.IsEmpty)
        return false;

      range = range.LogicalRange;
      if (range.Start.Line > view.BottomLine)
        return false;
      if (range.End.Line < view.TopLine)
        return false;
      SourceRange viewRange = new SourceRange(view.TopLine, 1, view.BottomLine + 1, 1);
      return !viewRange.Contains(range) || (view.LineOffsetIsVisible(range.Start) && view.LineOffsetIsVisible(range.End));
    }
    /// <summary>
    /// Bindings that carry a source range use the line test, or pass outright when NeedChecksInView
    /// is false. Other adornments compare their computed geometry bounds with the view's client
    /// rectangle.
    /// </summary>
    bool IsInView(TextView view, TextViewAdornment adornment) {
      if (view == null || adornment == null)
        return false;
      IElementFrameWithRange frameWithRange = adornment.Binding as IElementFrameWithRange;
      if (frameWithRange != null)
        return !frameWithRange.NeedChecksInView || RangeIsVisible(view, frameWithRange.Range);
      ElementFrameGeometry geometry = adornment.CalculateGeometry();
      Rect viewBounds = geometry.Bounds;
      Rect rect = new Rect(0, 0, view.Width, view.Height);
      return rect.IntersectsWith(viewBounds) || rect.Contains(viewBounds);
    }
    IEnumerable<TextViewAdornment> GetAdornmentsInView(TextView view) {
      List<TextViewAdornment> ret = new List<TextViewAdornment>();
      IAdornmentsHolder holder = Holder;
      if (view == null || holder == null)
        return ret;
      IEnumerable<TextViewAdornment> adornments = holder.GetAllAdornments();
      foreach (TextViewAdornment adornment in adornments) {
        if (IsInView(view, adornment))
          ret.Add(adornment);
      }
      return ret;
    }
    void AddAdornmentsInView() {
      IEnumerable<TextViewAdornment> adornments = GetAdornmentsInView(_TextView);
      AddAdornments(adornments);
    }
    /// <summary>
    /// Skips adornments that are not visual objects or that the host already holds, so repeated
    /// seeding adds no duplicates.
    /// </summary>
    void AddAdornments(IEnumerable<TextViewAdornment> adornments) {
      if (adornments == null)
        return;
      IVisualObjectHost visualObjectHost = VisualObjectHost;
      if (visualObjectHost == null)
        return;
      foreach (TextViewAdornment adornment in adornments) {
        IVisualObject visualObject = adornment as IVisualObject;
        if (visualObject != null && !visualObjectHost.Contains(visualObject)) {
          ILocationProvider locationProvider = adornment as ILocationProvider;
          // An adornment that does not place itself is located through its binding frame.
          if (locationProvider == null) {
            IElementFrame binding = adornment.Binding;
            locationProvider = new ElementFrameLocationProvider(binding);
          }
          visualObjectHost.Add(locationProvider, visualObject);
        }
      }
    }
    void RemoveAdornments(IEnumerable<TextViewAdornment> adornments) {
      if (adornments == null)
        return;
      IVisualObjectHost visualObjectHost = VisualObjectHost;
      if (visualObjectHost == null)
        return;
      foreach (TextViewAdornment adornment in adornments) {
        IVisualObject visualObject = adornment as IVisualObject;
        // OnRemoveVisual runs after the visual leaves the host.
        if (visualObject != null) {
          visualObjectHost.Remove(visualObject);
          adornment.OnRemoveVisual();
        }
      }

    }

    /// <summary>
    /// Moves the location away from zero and rounds the size up to whole units. For example, x -2.3
    /// becomes -3, x 2.3 becomes 3, and width 4.1 becomes 5. An empty rect is returned unchanged.
    /// </summary>
    Rect Ceiling(Rect rect) {
      if (rect.IsEmpty)
        return rect;

      double x, y;
      x = rect.Location.X;
      y = rect.Location.Y;

      if (x < 0)
        x = -Math.Ceiling(-x);
      else
        x = Math.Ceiling(x);

      if (y < 0)
        y = -Math.Ceiling(-y);
      else
        y = Math.Ceiling(y);

      return new Rect(x, y, Math.Ceiling(rect.Width), Math.Ceiling(rect.Height));

    }
    /// <summary>
    /// Additions are applied before removals for each change notification.
    /// </summary>
    void OnHolderChanged(object sender, NamedDataDictionaryChangedEventArgs<TextViewAdornment> args) {
      AddAdornments(args.AddedItems);
      RemoveAdornments(args.RemovedItems);
    }
    void ehSelectionChanged(SelectionChangedEventArgs ea) {
      // Selection events from other text views are ignored.
      if (ea.TextView == null || ea.TextView != _TextView)
        return;
      if (Holder != null)
        Holder.UpdateSelection(_TextView);
    }
    protected virtual void OnClosed() { }
    IVisualObjectHost VisualObjectHost {
      get {
        if (_VisualObjectHost == null)
          CalcVisualObjectHost();
        return _VisualObjectHost;
      }
    }
    public void Invalidate(DevExpress.ZenmeRix.Platform.Drawing.Rect bounds) {
      IGdiTextView textView = _TextView as IGdiTextView;
      if (textView == null)
        return;
      
      // Converts to an integer GDI Rectangle only after rounding with Ceiling.
      Rectangle r = DevExpress.ZenmeRix.Platform.Drawing.Rect.ConvertTo<Rectangle>(Ceiling(bounds));

      textView.Invalidate(r);
    }
    public void Render(EditorPaintEventArgs e) {
      // On the first render, this seeds the host with everything already in the holder.
      AddInitialAdornmentsInHolder();

      IVisualObjectHost visualObjectHost = VisualObjectHost;
      if(visualObjectHost == null)
        return;
      GdiDrawingSurfaceContext dscontext = CreateDrawingContext(e);
      // If no surface is created, nothing is drawn and selection is not updated.
      IDrawingSurface ds = PlatformEngine.CreateDrawingSurface<GdiDrawingSurfaceContext>(dscontext);
      if(ds != null) {
        TextView textView = e.TextView;
        Rect paintingBounds = GetPaintingBounds(e);
        visualObjectHost.Render(ds, paintingBounds);
        // Runs after the host renders, so anything drawn here lands on top of the visuals.
        MakePostpainting(e.Graphics, visualObjectHost);
        if(Holder != null) {
          Holder.UpdateSelection(textView);
        }
      }
    }

    protected virtual void MakePostpainting(Graphics graphics, IVisualObjectHost visualObjectHost) {      
    }

    protected virtual Rect GetPaintingBounds(EditorPaintEventArgs e) {
      return DevExpress.ZenmeRix.Platform.Drawing.Rect.ConvertFrom(e.PaintRect);
    }

    protected virtual GdiDrawingSurfaceContext CreateDrawingContext(EditorPaintEventArgs e) {
      return new GdiDrawingSurfaceContext(e.Graphics, e.TextView as GdiTextView);
    }

    /// <summary>
    /// Rebuilds the host from scratch and keeps only the adornments that currently pass IsInView.
    /// </summary>
    public void RefreshVisuals() {
      IVisualObjectHost visualObjectHost = VisualObjectHost;
      if(visualObjectHost == null)
        return;

      visualObjectHost.Clear();
      AddAdornmentsInView();
    }

    public void ValidateClipRegion(EditorValidateClipRegionEventArgs validateClipRegionArgs) {
      if(validateClipRegionArgs == null)
        return;
      // Clip regions can be requested before the first paint, so seeding happens here too.
      AddInitialAdornmentsInHolder();
      IVisualObjectHost visualObjectHost = VisualObjectHost;
      if(visualObjectHost == null)
        return;
      visualObjectHost.SetClipRegions(validateClipRegionArgs);
    }
    /// <summary>
    /// Unhooks Changed before removing the holder's visuals, then drops all references. OnClosed
    /// runs last, so subclasses see the layer fully detached.
    /// </summary>
    public virtual void Close() {
      if(_Holder != null) {
        _Holder.Changed -= OnHolderChanged;
        RemoveAdornments(_Holder.GetAllAdornments());
        _Holder = null;
      }
      if(_VisualObjectHost != null) {
        _VisualObjectHost = null;
      }
      _TextView = null;
      _InvalidationListener = null;
      EventNexus.SelectionChanged -= ehSelectionChanged;
      OnClosed();
    }
    /// <summary>
    /// A null result is not cached: it is retried on the next access, which happens when there is
    /// no view, no adornments host or no holder under Name. The Changed handler is attached once,
    /// when a holder is first found.
    /// </summary>
    protected IAdornmentsHolder Holder {
      get {
        if(_Holder == null) {
          _Holder = GetHolder(_TextView);
          if(_Holder != null)
            _Holder.Changed += OnHolderChanged;
        }
        return _Holder;
      }
    }
  }
}
