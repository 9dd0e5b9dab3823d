/*
 * Binds an adornment frame to text in a TextView and turns that binding into screen geometry.
 * GdiRangeBinding keeps a branch of the document's history, so the stored range is carried through
 * later edits each time Range is read. When the history is cleared, it saves the carried range and
 * starts a new branch. Geometry comes from the character cells at the range's start and end, with
 * a point placed inside each cell by fractions, and is cached until the view scrolls or the range
 * changes. Subclasses change where the range or the fractions come from, while GdiPointsBinding
 * builds geometry straight from fixed points.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Gdi.Adornments {
    class GdiRangeBinding : IElementFrameWithRange {
        #region Fields
        private TextView _View;
        /// <summary>
        /// Range as of the moment _History was branched; the Range getter maps it through every
        /// edit recorded since then.
        /// </summary>
        private SourceRange _Range;
        private DocumentHistorySlice _History;
        private TextDocument _Document;
        private bool _NeedChecksInView;
        /// <summary>
        /// Set to null by CleanUp, after which CalculateAndCacheGeometry computes each time and
        /// stores nothing.
        /// </summary>
        private ElementFrameGeometryCache _CalculatedGeometry;
        #endregion
        public GdiRangeBinding(TextView view, SourceRange range) {
            _View = view;
            _Range = range;
            _NeedChecksInView = true;
            _CalculatedGeometry = new ElementFrameGeometryCache();

            _Document = view.TextDocument;
            DocumentHistory itsHistory = _Document.History;
            // The stored range is relative to this branch point, so the branch must exist before
            // the range is ever read.
            _History = itsHistory.Branch();
            itsHistory.BeforeClear += new EventHandler(ehBeforeClearHistory);
            itsHistory.AfterClear += new EventHandler(ehAfterClearHistory);
        }

        private void ehBeforeClearHistory(object sender, EventArgs e) {
            // Before the history is cleared, the edits recorded so far are folded into _Range
            // through the virtual getter, because the old branch cannot transform anything once
            // the history is gone.
            _Range = Range;
        }
        private void ehAfterClearHistory(object sender, EventArgs e) {
            if (_Document == null)
                return;
            // A null document means CleanUp already ran. Otherwise a fresh branch makes later
            // edits relative to the range saved just before the clear.
            _History = _Document.History.Branch();
        }
        private SourceRange GetTransformedRange(SourceRange range) {
            // Detached bindings and empty ranges are returned unchanged.
            if (_History == null || range.IsEmpty)
                return range;
            return (SourceRange)_History.TransformWithRecover(range);
        }
        private static Point GetPoint(TextView view, SourcePoint sourcePoint) {
            System.Drawing.Point itsPoint = view.GetPoint(sourcePoint.Line, sourcePoint.Offset);
            // Converts the view's integer pixel point into the platform Point by going through
            // double.
            return new Point((DevExpress.ZenmeRix.Platform.Drawing.Coordinate)(double)itsPoint.X, (DevExpress.ZenmeRix.Platform.Drawing.Coordinate)(double)itsPoint.Y);
        }
        /// <summary>
        /// Returns a cell one column wide and one line high whose top-left corner is at the
        /// character. For example, point (40,32) with ColumnWidth 8 and LineHeight 16 gives
        /// Rect(40,32,8,16).
        /// </summary>
        private static Rect GetCharRect(TextView view, SourcePoint sourcePoint) {
            Point pStart = GetPoint(view, sourcePoint);
            Size sz = new Size(
                (DevExpress.ZenmeRix.Platform.Drawing.Coordinate)(double)view.ColumnWidth,
                (DevExpress.ZenmeRix.Platform.Drawing.Coordinate)(double)view.LineHeight);
            Point pEnd = new Point(pStart.X + sz.Width, pStart.Y + sz.Height);
            return new Rect(pStart.X, pStart.Y, Math.Abs(pEnd.X - pStart.X), Math.Abs(pEnd.Y - pStart.Y));
        }
        /// <summary>
        /// Fractions scale the cell size from its top-left corner. For example, Rect(40,32,8,16)
        /// with fractions (0.5,1) gives (44,48).
        /// </summary>
        private static Point GetCharPoint(Rect rect, double xFraction, double yFraction) {
            return new Point(rect.X + xFraction * rect.Width, rect.Y + yFraction * rect.Height);
        }
        private static ElementFrameGeometry CalcGeometry(TextView view, SourceRange range, Point startFraction, Point endFraction) {
            ElementFrameGeometry geometry = ElementFrameGeometry.Zero;
            if (view == null)
                return geometry;
            
            // Works on the range's LogicalRange. If that range is empty, the result is the Zero
            // geometry.
            range = range.LogicalRange;
            if (range.IsEmpty)
                return geometry;
            
            SourcePoint pStart = range.Start;
            SourcePoint pEnd = range.End;
            try {
                Rect rStart = GetCharRect(view, pStart);
                Point pStartPoint = GetCharPoint(rStart, startFraction.X, startFraction.Y);
                Rect rEnd = rStart;
                // When start and end are the same position, the start cell is reused instead of
                // asking the view a second time.
                if (pStart.Line != pEnd.Line || pStart.Offset != pEnd.Offset)
                    rEnd = GetCharRect(view, pEnd);
                Point pEndPoint = GetCharPoint(rEnd, endFraction.X, endFraction.Y);

                geometry = new ElementFrameGeometry(pStartPoint, rStart, pEndPoint, rEnd);
                Point scroll = new Point(0, 0);
                geometry.Offset = new Point(0, 0);
                return geometry;
            }
            catch {
                // Any exception from the view lookups returns the geometry built so far, which is
                // Zero if construction was not reached.
                return geometry;
            }
        }
        /// <summary>
        /// Moves the start cell right by the column difference times ColumnWidth and keeps its top.
        /// For example, left 40, offsets 3 to 7 and width 8 give left 72.
        /// </summary>
        private static Rect CalculateCharRect(TextView view, Rect startRect, SourcePoint startSourcePoint, SourcePoint endSourcePoint) {
            int startOffset = startSourcePoint.Offset;
            int endOffset = endSourcePoint.Offset;
            int difference = endOffset - startOffset;
            double lengthFromLeft = view.ColumnWidth * difference;
            double left = startRect.Left + lengthFromLeft;
            double top = startRect.Top;
            Rect result = new Rect(left, top, startRect.Width, startRect.Height);
            return result;
        }
        protected ElementFrameGeometry CalculateAndCacheGeometry(TextView view, SourceRange range, Point startFraction, Point endFraction) {
            // The cache key is the view's top line, bottom line, horizontal scroll position and
            // the range. If any of these changes, the geometry is recalculated and stored again.
            if (_CalculatedGeometry != null && _CalculatedGeometry.IsValid(view, range))
                return _CalculatedGeometry.Geometry;
            ElementFrameGeometry geometry = CalcGeometry(view, range, startFraction, endFraction);
            if (_CalculatedGeometry != null)
                _CalculatedGeometry.Cache(view, geometry, range);
            return geometry;
        }
        protected virtual ElementFrameGeometry CalculateGeometry(Point startFraction, Point endFraction) {
            // Passes the history-transformed Range, so edits made after binding move the frame.
            return CalculateAndCacheGeometry(View, Range, startFraction, endFraction);
        }
        #region Static access
        /// <summary>
        /// Calculates the element frame geometry. Uses actual char size for calculation, no need to cache geometry.
        /// </summary>
        internal static ElementFrameGeometry CalculateGeometry(TextView view, SourceRange range, Point startFraction, Point endFraction) {
            // Uses the range exactly as given, with no history transform and no cache.
            return CalcGeometry(view, range, startFraction, endFraction);
        }
        #endregion
        #region IElementFrameWithRange Members
        public virtual void CleanUp() {
            // Removing freshly created delegates still detaches the constructor's handlers,
            // because C# matches delegates by target and method. A second call returns here
            // because _Document is already null.
            if (_Document == null || _Document.History == null) return;
            _Document.History.BeforeClear -= new EventHandler(ehBeforeClearHistory);
            _Document.History.AfterClear -= new EventHandler(ehAfterClearHistory);
            _Document = null;
            _View = null;
            _History = null;
            _Range = SourceRange.Empty;
            _CalculatedGeometry = null;
        }
        public virtual ElementFrameGeometry CalculateGeometry() {
            // Zero fractions put both points at the top-left corners of the start and end cells.
            return CalculateGeometry(Point.Zero, Point.Zero);
        }
        public IElementFrame GetBaseFrame() {
            return null;
        }
        public TextView View {
            get { return _View; }
        }
        public virtual SourceRange Range {
            get { return GetTransformedRange(_Range); }
        }
        public virtual bool NeedChecksInView {
            get { return _NeedChecksInView; }
            set { _NeedChecksInView = value; }
        }
        #endregion
        #region IViewElementFrame Members
        TextView IViewElementFrame.TextView {
            get { return View; }
        }
        #endregion
        #region ElementFrameGeometryCache
        /// <summary>
        /// Holds the last computed geometry together with the view scroll state and range it was
        /// computed for.
        /// </summary>
        class ElementFrameGeometryCache {
            private ElementFrameGeometry _Geometry;
            private int _BottomLine;
            private int _TopLine;
            private int _HorizScrollPosition;
            SourceRange _Range;
            public void Cache(TextView view, ElementFrameGeometry geometry, SourceRange range) {
                _Geometry = geometry;
                _BottomLine = view.BottomLine;
                _TopLine = view.TopLine;
                _HorizScrollPosition = view.HorizontalScrollPosition;
                _Range = range;
            }
            public bool IsValid(TextView view, SourceRange range) {
                // _Geometry stays null until the first Cache call, so the first check always
                // fails.
                return _Geometry != null && _BottomLine == view.BottomLine && _TopLine == view.TopLine
                    && _HorizScrollPosition == view.HorizontalScrollPosition
                    && _Range == range;
            }
            public ElementFrameGeometry Geometry {
                get { return _Geometry; }
            }
        }
        #endregion
    }

    class GdiDocPointBinding : GdiRangeBinding {
        private float startHorzFraction;
        private float startVertFraction;
        private float endHorzFraction;
        private float endVertFraction;
        /// <summary>
        /// The DocPoint row and column become line and offset. The percentages are stored and later
        /// passed to GetCharPoint as multipliers of the cell width and height.
        /// </summary>
        public GdiDocPointBinding(TextView view, DocPoint start, DocPoint end)
            : base(view, new SourceRange(start.Row, start.Column, end.Row, end.Column)) {
            startHorzFraction = start.PercentageOfColumnWidth;
            startVertFraction = start.PercentageOfRowHeight;
            endHorzFraction = end.PercentageOfColumnWidth;
            endVertFraction = end.PercentageOfRowHeight;
        }
        public override ElementFrameGeometry CalculateGeometry() {
            return CalculateGeometry(new Point(startHorzFraction, startVertFraction), new Point(endHorzFraction, endVertFraction));
        }
    }

    class GdiEditPointBinding : GdiRangeBinding {
        private EditPoint _Start;
        private EditPoint _End;
        public GdiEditPointBinding(TextView view, EditPoint start, EditPoint end)
            : base(view, new SourceRange(start.ToSourcePoint(), end.ToSourcePoint())) {
            _Start = start;
            _End = end;
        }
        public override void CleanUp() {
            base.CleanUp();
            _Start = null;
            _End = null;
        }
        /// <summary>
        /// Follows the live EditPoints instead of the history transform, and returns empty once
        /// CleanUp has nulled them. ehBeforeClearHistory therefore saves these positions into
        /// _Range.
        /// </summary>
        public override SourceRange Range {
            get {
                if (_Start == null || _End == null)
                    return SourceRange.Empty;
                return new SourceRange(_Start.ToSourcePoint(), _End.ToSourcePoint());
            }
        }
    }

    class GdiPointsBinding : IElementFrame {
        private TextView _View;
        private Point _StartPoint;
        private Point _EndPoint;
        public GdiPointsBinding(TextView view, Point startPoint, Point endPoint) {
            _View = view;
            _StartPoint = startPoint;
            _EndPoint = endPoint;
        }
        public ElementFrameGeometry CalculateGeometry() {
            ElementFrameGeometry geometry = ElementFrameGeometry.Zero;
            // A Zero point counts as unset, which is what CleanUp leaves behind, so the result is
            // Zero geometry.
            if (_View == null || _StartPoint.IsZero || _EndPoint.IsZero)
                return geometry;

            try {
                // Each point is anchored to a cell one unit wide and one line tall.
                Size sz = new Size(new Coordinate(1), new Coordinate(_View.LineHeight));
                Rect rStart = new Rect(_StartPoint, sz);
                Rect rEnd = new Rect(_EndPoint, sz);

                geometry = new ElementFrameGeometry(_StartPoint, rStart, _EndPoint, rEnd);
                return geometry;
            }
            catch {
                return geometry;
            }
        }
        public IElementFrame GetBaseFrame() {
            throw null;
        }
        public void CleanUp() {
            _View = null;
            _StartPoint = Point.Zero;
            _EndPoint = Point.Zero;
        }
    }

    class GdiBlockPointsBinding : DevExpress.SolriNex.Core.Adornments.Bindings.BlockPointsBinding {
        public GdiBlockPointsBinding(TextView view, SourcePoint startPoint, SourcePoint endPoint)
            : base(view, startPoint, endPoint) { }
    }
}
