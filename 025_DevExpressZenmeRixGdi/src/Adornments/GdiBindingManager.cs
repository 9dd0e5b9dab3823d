/*
 * Builds the GDI element frames that tie adornments to text positions. Each Create method wraps
 * its view and position arguments in the matching GDI binding type. Range and doc-point bindings
 * return null for a null view, an empty range or a null point.
 */
using DevExpress.ZenmeRix.Adornments;
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;

namespace DevExpress.ZenmeRix.Gdi.Adornments
{
    #region GdiBindingManager
    internal class GdiBindingManager : BindingManager
    {
        #region Constructors and Destructors
        public GdiBindingManager() 
        {
        }
        #endregion

        #region BindingManager
        public override IElementFrame CreateRangeBinding(TextView view, DevExpress.SolriNex.StructuralParser.SourceRange range)
        {
            if (view == null || range.IsEmpty) 
                return null;
            return new GdiRangeBinding(view, range);
        }

        public override IElementFrame CreateDocPointBinding(TextView view, DocPoint start, DocPoint end)
        {
            if (view == null || start == null || end == null) 
                return null;
            return new GdiDocPointBinding(view, start, end);
        }

        public override IElementFrame CreateEditPointBinding(TextView view, EditPoint start, EditPoint end)
        {
            return new GdiEditPointBinding(view, start, end);
        }

        /// <summary>
        /// A screen point is first converted to the view's client coordinates. The binding gets the
        /// same point as start and end, so it marks a single location.
        /// </summary>
        public override IElementFrame CreatePointBinding(TextView view, Point point, bool isScreenPoint) 
        {
            if (isScreenPoint)
                point = Point.ConvertFrom(view.ToClientPoint(point.ConvertTo< System.Drawing.Point>()));

            return new GdiPointsBinding(view, point, point);
        }

        public override IElementFrame CreateBlockPointsBinding(TextView view, DevExpress.SolriNex.StructuralParser.SourcePoint startPoint, DevExpress.SolriNex.StructuralParser.SourcePoint endPoint)
        {
            return new GdiBlockPointsBinding(view, startPoint, endPoint);
        }
        #endregion
    }
    #endregion
}
