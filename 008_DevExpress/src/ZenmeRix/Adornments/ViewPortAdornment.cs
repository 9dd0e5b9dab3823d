/*
 * Abstract adornment anchored at a point in a text view through the adornment binding manager; it
 * keeps a reference to that view.
 */
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Adornments
{
  public abstract class ViewPortAdornment : VisualObjectAdornment
  {
    private TextView _TextView;

    public ViewPortAdornment(TextView textView, Point point, bool isScreenPoint)
      : this("", textView, point, isScreenPoint)
    {
    }
    /// <summary>
    /// Returns null when the adornment service or its binding manager is unavailable, so the base
    /// class then gets no frame. isScreenPoint is passed through unchanged.
    /// </summary>
    private static IElementFrame CreatePointBinding(TextView textView, Point point, bool isScreenPoint)
    {
      if (DevExpress.SolriNex.Core.SolriNex.Adornments == null)
        return null;
      if (DevExpress.SolriNex.Core.SolriNex.Adornments.BindingManager == null)
        return null;
      return DevExpress.SolriNex.Core.SolriNex.Adornments.BindingManager.CreatePointBinding(textView, point, isScreenPoint);
    }
    public ViewPortAdornment(string feature, TextView textView, Point point, bool isScreenPoint)
      : base(feature, CreatePointBinding(textView, point, isScreenPoint))
    {
      _TextView = textView;
    }
    public TextView TextView
    {
      get
      {
        return _TextView;
      }
    }
  }
}
