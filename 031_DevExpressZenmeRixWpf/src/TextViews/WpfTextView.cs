/*
 * Adapts a Visual Studio WPF editor view to the base TextView abstraction. The constructor
 * resolves the IWpfTextView behind the given IVsTextView through the component model. Layout,
 * hover, zoom and close events are forwarded to EventNexus, with cached data invalidated first.
 * Coordinate methods translate between 1-based source line/offset pairs and points, adding or
 * removing the offset between the text's visual element and the host control that also holds the
 * margins. Outlining queries go through a lazily fetched IOutliningManager. After Closed or
 * Dispose the wrapped view is null, and many members then return -1, empty points or false.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform.Drawing;
using Microsoft.VisualStudio.ComponentModelHost;
using Microsoft.VisualStudio.Editor;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.Text;
using Microsoft.VisualStudio.Text.Editor;
using Microsoft.VisualStudio.Text.Formatting;
using Microsoft.VisualStudio.Text.Outlining;
using Microsoft.VisualStudio.TextManager.Interop;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Imaging;
using Image = DevExpress.ZenmeRix.Platform.Drawing.Image;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using DefGuidList = Microsoft.VisualStudio.Editor.DefGuidList;

namespace DevExpress.ZenmeRix.Wpf.TextViews {
    /// <summary>
    /// Members that take a line number mostly expect it 1-based and decrement it before indexing
    /// the 0-based snapshot; private helpers such as GetSnapshotLine and GetTextViewLine take
    /// 0-based numbers directly.
    /// </summary>
    public class WpfTextView : TextView {
        /// <summary>
        /// Resolved once in the constructor and set to null on Closed and in Dispose, which is why
        /// most members test VsWpfTextView before using it.
        /// </summary>
        private IWpfTextView _VsWpfTextView;
        /// <summary>
        /// Created on first use by GetOutliningManager and dropped on Closed, so a later query
        /// fetches a new one.
        /// </summary>
        private IOutliningManager _OutliningManager;

        /// <summary>
        /// One instance per event kind is created lazily and reused: each handler fills it with
        /// SetValues, raises the event, then calls ClearValues so no state stays behind between
        /// raises.
        /// </summary>
        private EditorEventArgs _EditorSizeChangedArgs;
        private EditorMouseHoverEventArgs _EditorMouseHoverArgs;
        private EditorEventArgs _EditorZoomLevelChangedArgs;

        public WpfTextView(IVsTextView vsTextView)
            : base(vsTextView) {
            // GetWpfTextView maps the legacy IVsTextView to its WPF view; when it yields null, no
            // handlers are attached and the drawing back-end is not initialized.
            IVsEditorAdaptersFactoryService service = GetComponentModelService<IVsEditorAdaptersFactoryService>();
            _VsWpfTextView = service.GetWpfTextView(VsTextView);
            if (_VsWpfTextView != null) {
                // the WPF drawing back-end, as the GDI view starts the GDI one
                DevExpress.ZenmeRix.Platform.PlatformEngine.Initialize(typeof(DevExpress.ZenmeRix.Platform.Wpf.Drawing.WpfRectConverter).Assembly);
                // These four subscriptions are undone in both ehClosed and Dispose, so adding a
                // handler here means removing it in both places.
                _VsWpfTextView.Closed += ehClosed;
                _VsWpfTextView.LayoutChanged += ehLayoutChanged;
                _VsWpfTextView.MouseHover += ehMouseHover;
                _VsWpfTextView.ZoomLevelChanged += ehZoomLevelChanged;
            }
        }

        /// <summary>
        /// Detaches every handler and drops the references to the closed editor view and its
        /// outlining manager; the null check makes a repeated call harmless.
        /// </summary>
        void ehClosed(object sender, EventArgs e) {
            if (_VsWpfTextView != null) {
                _VsWpfTextView.Closed -= ehClosed;
                _VsWpfTextView.LayoutChanged -= ehLayoutChanged;
                _VsWpfTextView.MouseHover -= ehMouseHover;
                _VsWpfTextView.ZoomLevelChanged -= ehZoomLevelChanged;
                _VsWpfTextView = null;
            }
            _OutliningManager = null;
        }

        /// <summary>
        /// A missing old or new state counts as no change, so the size event is not raised then.
        /// Example: ViewportHeight going from 600 to 620 with the same width returns true.
        /// </summary>
        bool SizeWasChanged(ViewState oldState, ViewState newState) {
            if (oldState == null || newState == null) return false;
            return (oldState.ViewportHeight != newState.ViewportHeight) ||
                    (oldState.ViewportWidth != newState.ViewportWidth);
        }

        void ehLayoutChanged(object sender, TextViewLayoutChangedEventArgs e) {
            // Every layout change, including plain scrolling, invalidates cached lines and
            // coordinates; the size event below is raised only when a viewport dimension actually
            // changed.
            InvalidateAllData();
            if (!SizeWasChanged(e.OldViewState, e.NewViewState))
                return;
            EditorSizeChangedArgs.SetValues(this);
            EventNexus.OnEditorSizeChanged(EditorSizeChangedArgs);
            EditorSizeChangedArgs.ClearValues();
        }

        /// <summary>
        /// Linear scan over the issues shown in this view that returns the first whose range
        /// contains the point; an empty point returns null without querying the issues.
        /// </summary>
        CodeIssue GetIssueAtPos(SourcePoint pos) {
            if (pos.IsEmpty)
                return null;
            var issues = DevExpress.SolriNex.Core.SolriNex.Issues.GetIssuesInView(this);
            foreach (CodeIssue issue in issues)
                if (issue.Range.Contains(pos))
                    return issue;
            return null;
        }

        void SetActiveIssue(SourcePoint pos) {
            CodeIssue issue = GetIssueAtPos(pos);
            SetActiveIssue(issue);
        }

        /// <summary>
        /// Converts the hovered buffer position into a SourcePoint, makes the issue under it active
        /// (null when there is none), then raises the hover event with the same point.
        /// </summary>
        void ehMouseHover(object sender, MouseHoverEventArgs e) {
            if (e.View == null) return;
            SourcePoint pos = SourceRangeConverter.GetSourcePoint(e.View.TextSnapshot, e.Position);
            SetActiveIssue(pos);
            EditorMouseHoverArgs.SetValues(this, pos);
            EventNexus.OnEditorMouseHover(EditorMouseHoverArgs);
            EditorMouseHoverArgs.ClearValues();
        }

        /// <summary>
        /// A zoom change alters glyph sizes and line heights, so cached layout data is invalidated
        /// before listeners run.
        /// </summary>
        void ehZoomLevelChanged(object sender, ZoomLevelChangedEventArgs e) {
            InvalidateAllData();
            EditorZoomLevelChangedArgs.SetValues(this);
            EventNexus.OnEditorZoomLevelChanged(EditorZoomLevelChangedArgs);
            EditorZoomLevelChangedArgs.ClearValues();
        }

        /// <summary>
        /// The buffer's newest snapshot, which can be ahead of the view's TextSnapshot while the
        /// layout is catching up; IsLayoutInSync compares the two.
        /// </summary>
        ITextSnapshot CurrentSnapshot {
            get {
                if (VsWpfTextView == null)
                    return null;
                return VsWpfTextView.TextBuffer.CurrentSnapshot;
            }
        }

        EditorEventArgs EditorZoomLevelChangedArgs {
            get {
                if (_EditorZoomLevelChangedArgs == null)
                    _EditorZoomLevelChangedArgs = new EditorEventArgs();
                return _EditorZoomLevelChangedArgs;
            }
        }

        EditorEventArgs EditorSizeChangedArgs {
            get {
                if (_EditorSizeChangedArgs == null)
                    _EditorSizeChangedArgs = new EditorEventArgs();
                return _EditorSizeChangedArgs;
            }
        }

        EditorMouseHoverEventArgs EditorMouseHoverArgs {
            get {
                if (_EditorMouseHoverArgs == null)
                    _EditorMouseHoverArgs = new EditorMouseHoverEventArgs();
                return _EditorMouseHoverArgs;
            }
        }

        /// <summary>
        /// Raw access to the wrapped editor view, hidden from IntelliSense; it is null after Closed
        /// or Dispose.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public IWpfTextView VsWpfTextView {
            get { return _VsWpfTextView; }
        }

        /// <summary>
        /// Wraps the application object as an OLE service provider, asks it for SComponentModel and
        /// then for the requested export; nothing is cached, so each call builds a new
        /// ServiceProvider.
        /// </summary>
        TService GetComponentModelService<TService>() where TService : class {
            var serviceProvider = new ServiceProvider(DevExpress.SolriNex.Core.SolriNex.ApplicationObject as Microsoft.VisualStudio.OLE.Interop.IServiceProvider);
            var service = serviceProvider.GetService(typeof(SComponentModel)) as IComponentModel;
            return service.GetService<TService>();
        }

        /// <summary>
        /// The manager is looked up once and kept until the view closes; callers handle a null
        /// result by treating the text as not outlined.
        /// </summary>
        private IOutliningManager GetOutliningManager() {
            if (_OutliningManager == null) {
                IOutliningManagerService service = GetComponentModelService<IOutliningManagerService>();
                _OutliningManager = service.GetOutliningManager(VsWpfTextView);
            }
            return _OutliningManager;
        }

        /// <summary>
        /// Converts a display column, where a tab spans several columns, into a character offset on
        /// the same row via TabColumnToOffset.
        /// </summary>
        SourcePoint GetSourcePoint(DocPoint point) {
            int offset = TextDocument.TabColumnToOffset(point.Row, point.Column);
            return new SourcePoint(point.Row, offset);
        }

        /// <summary>
        /// Scans visible lines from DisplayTopLine to BottomLine, taking the first line that yields
        /// a left column and, in a separate pass, the first that yields a right column; either
        /// result stays -1 if no line yields one.
        /// </summary>
        public override void GetDisplayLeftAndRightColumns(out int left, out int right) {
            int firstLine = this.DisplayTopLine;
            int lastLine = BottomLine;
            left = -1;
            right = -1;
            for(int lineNumber = firstLine; lineNumber <= lastLine; lineNumber++) {
                left = GetDisplayLeftColumn(lineNumber);
                if (left != -1)
                    break;
            }
            for(int lineNumber2 = firstLine; lineNumber2 <= lastLine; lineNumber2++) {
                right = GetDisplayRightColumn(lineNumber2);
                if (right != -1)
                    break;
            }
        }

        /// <summary>
        /// Takes a 1-based line and converts it to 0-based. It probes the formatted line at
        /// ViewportLeft and returns the offset of the first character hit, or falls back to
        /// ViewportLeft divided by ColumnWidth; e.g. ViewportLeft 70 and ColumnWidth 7 give column
        /// 10.
        /// </summary>
        public override int GetDisplayLeftColumn(int line) {
            line--;
            if (line < 0 || VsWpfTextView == null)
                return -1;
            ITextSnapshot textSnapshot = VsWpfTextView.TextSnapshot;
            if (textSnapshot == null || textSnapshot.LineCount < line)
                return -1;
            var snapshotLine = textSnapshot.GetLineFromLineNumber(line);
            if(snapshotLine == null)
                return -1;
            // The end of the snapshot line picks the formatted line that holds it;
            // GetTextViewLineContainingBufferPosition returns null when that line is not
            // formatted, for example when it is scrolled out of view.
            var virtualSnapshotPoint = new VirtualSnapshotPoint(snapshotLine, snapshotLine.Length);
            var textViewLine = VsWpfTextView.GetTextViewLineContainingBufferPosition(virtualSnapshotPoint.Position);
            if(textViewLine == null)
                return -1;
            double leftPos = VsWpfTextView.ViewportLeft;
            const int iterationCount = 10;
            SnapshotPoint? bufferPosition = null;
            // GetBufferPositionFromXCoordinate yields null where no character lies under x, such
            // as past the end of a short line, so x moves right one unit at a time for up to 10
            // tries before the fallback is used.
            for (int i = 0; i < iterationCount; i++) {
                bufferPosition = textViewLine.GetBufferPositionFromXCoordinate(leftPos);
                if (bufferPosition.HasValue)
                    break;
                leftPos++;
            }
            if(!bufferPosition.HasValue || !bufferPosition.HasValue)
                return (int)(VsWpfTextView.ViewportLeft / ColumnWidth);
            // The offset of the character found at the probe position is the column reported.
            var point = SourceRangeConverter.GetSourcePoint(bufferPosition.Value);
            if(point.IsEmpty)
                return -1;
            return point.Offset;
        }

        /// <summary>
        /// Mirror of GetDisplayLeftColumn: probing starts at ViewportRight and moves left, with
        /// ViewportRight divided by ColumnWidth as the fallback column.
        /// </summary>
        int GetDisplayRightColumn(int line) {
            line--;
            if (line < 0 || VsWpfTextView == null)
                return -1;
            ITextSnapshot textSnapshot = VsWpfTextView.TextSnapshot;
            if (textSnapshot == null || textSnapshot.LineCount < line)
                return -1;
            var snapshotLine = textSnapshot.GetLineFromLineNumber(line);
            if (snapshotLine == null)
                return -1;
            var virtualSnapshotPoint = new VirtualSnapshotPoint(snapshotLine, snapshotLine.Length);
            var textViewLine = VsWpfTextView.GetTextViewLineContainingBufferPosition(virtualSnapshotPoint.Position);
            if (textViewLine == null)
                return -1;
            double leftPos = VsWpfTextView.ViewportRight;
            const int iterationCount = 10;
            SnapshotPoint? bufferPosition = null;
            for (int i = 0; i < iterationCount; i++) {
                bufferPosition = textViewLine.GetBufferPositionFromXCoordinate(leftPos);
                if (bufferPosition.HasValue)
                    break;
                leftPos--;
            }
            if (!bufferPosition.HasValue || !bufferPosition.HasValue)
                return (int)(VsWpfTextView.ViewportRight / ColumnWidth);
            var point = SourceRangeConverter.GetSourcePoint(bufferPosition.Value);
            if (point.IsEmpty)
                return -1;
            return point.Offset;
        }

        /// <summary>
        /// Prefers the first fully visible line; if none is fully visible, the first formatted
        /// line, which may be only partly visible at the top, is returned.
        /// </summary>
        ITextViewLine GetFirstVisibleLine(IWpfTextViewLineCollection lines) {
            if (lines == null || lines.Count == 0) return null;
            foreach (ITextViewLine textViewLine in lines) {
                if (textViewLine.VisibilityState == VisibilityState.FullyVisible) return textViewLine;
            }
            return lines[0];
        }

        /// <summary>
        /// Maps a point in WPF units to a line and offset, leaving both at -1 when the view is
        /// gone, the element is not in a presentation source, or no line lies at that y. When
        /// needToUpdateCoordinates is true, the point is host-relative and the margin width is
        /// removed from a positive x.
        /// </summary>
        void GetLineAndColumn(System.Windows.Point wpfClientPoint, bool needToUpdateCoordinates, out int line, out int column) {
            line = -1;
            column = -1;
            if (VsWpfTextView == null)
                return;
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return;
            var wpfTextViewLineCollection = VsWpfTextView.TextViewLines;
            var firstVisibleLine = GetFirstVisibleLine(wpfTextViewLineCollection);
            if (firstVisibleLine == null)
                return;
            // Adding ViewportTop moves the client y into the view space used by TextViewLines;
            // e.g. y 30 with ViewportTop 400 looks up the line at 430.
            double yCoordinate = wpfClientPoint.Y + _VsWpfTextView.ViewportTop;
            ITextViewLine textViewLine = wpfTextViewLineCollection.GetTextViewLineContainingYCoordinate(yCoordinate);
            if (textViewLine == null)
                return;
            FrameworkElement textViewVisualElement = GetTextViewHostControl();
            if (visualElement == null || textViewVisualElement == null)
                return;
            var textHostLocation = textViewVisualElement.PointToScreen(new System.Windows.Point(0.0, 0.0));
            var location2 = visualElement.PointToScreen(new System.Windows.Point(0.0, 0.0));
            // Width of the left margins: the visual element's screen x minus the host control's,
            // e.g. 160 minus 100 gives 60.
            double offsetX = location2.X - textHostLocation.X;
            double correctedXCoordinate = wpfClientPoint.X + this.HorizontalScrollPosition;
            if (correctedXCoordinate > 0 && needToUpdateCoordinates)
                correctedXCoordinate -= offsetX;
            SnapshotPoint? bufferPosition = textViewLine.GetInsertionBufferPositionFromXCoordinate(correctedXCoordinate).Position;
            DevExpress.SolriNex.StructuralParser.SourcePoint sourcePoint;
            // If no real buffer position lies under x, a virtual-space position is used instead,
            // so a point to the right of the line's text still yields a column beyond its end.
            if (bufferPosition.HasValue)
                sourcePoint = SourceRangeConverter.GetSourcePoint(bufferPosition.Value);
            else{
                VirtualSnapshotPoint virtualBufferPosition = textViewLine.GetVirtualBufferPositionFromXCoordinate(correctedXCoordinate);
                sourcePoint = SourceRangeConverter.GetSourcePoint(virtualBufferPosition);
            }
            if (!sourcePoint.IsEmpty) {
                line = sourcePoint.Line;
                column = sourcePoint.Offset;
            }
        }

        /// <summary>
        /// The host comes from the view's IVsUserData under guidIWpfTextViewHost; a view that does
        /// not implement IVsUserData yields null.
        /// </summary>
        IWpfTextViewHost GetTextViewHost() {
            var vsTextView = VsTextView;
            IVsUserData userData = vsTextView as IVsUserData;
            if(userData == null)
                return null;
            object objTextViewHost;
            Guid guidIWpfTextViewHost = DefGuidList.guidIWpfTextViewHost;
            userData.GetData(ref guidIWpfTextViewHost, out objTextViewHost);
            return (IWpfTextViewHost)objTextViewHost;
        }

        /// <summary>
        /// Uses offset 1 so the formatted line is located from a point just inside the line.
        /// </summary>
        ITextViewLine GetTextViewLine(int line) {
            return GetTextViewLine(line, 1);
        }

        /// <summary>
        /// Expects a 0-based line number and returns null when there is no view or snapshot, or the
        /// number is negative.
        /// </summary>
        ITextSnapshotLine GetSnapshotLine(int line) {
            if (line < 0 || CurrentSnapshot == null || line > CurrentSnapshot.LineCount || VsWpfTextView == null)
                return null;
            return CurrentSnapshot.GetLineFromLineNumber(line);
        }

        /// <summary>
        /// Returns null for lines the view has not formatted, which callers such as
        /// GetRectangleFromSourceRange simply skip.
        /// </summary>
        ITextViewLine GetTextViewLine(int line, int offset) {
            var snapshotLine = GetSnapshotLine(line);
            if(snapshotLine == null)
                return null;
            var virtualSnapshotPoint = new VirtualSnapshotPoint(snapshotLine, offset);
            return VsWpfTextView.GetTextViewLineContainingBufferPosition(virtualSnapshotPoint.Position);
        }

        /// <summary>
        /// The host control contains the margins as well as the text area, so its screen origin is
        /// the reference for the host offsets used throughout.
        /// </summary>
        FrameworkElement GetTextViewHostControl() {
            IWpfTextViewHost textViewHost = GetTextViewHost();
            return textViewHost.HostControl;
        }

        FrameworkElement GetTextViewVisualElement() {
            if (VsWpfTextView == null)
                return null;
            return VsWpfTextView.VisualElement;
        }

        /// <summary>
        /// Returns the 0-based snapshot line number at the start of a formatted line, or -1 for
        /// null.
        /// </summary>
        int GetLineNumber(ITextViewLine line) {
            if (line == null)
                return -1;
            return line.Start.GetContainingLine().LineNumber;
        }

        /// <summary>
        /// Draws the bitmap stretched into a rectangle of the requested size and renders that into
        /// a new bitmap with the source's DPI and pixel format; aspect ratio is not kept and
        /// fractional sizes are truncated.
        /// </summary>
        BitmapSource ResizeImageToFitBounds(DevExpress.ZenmeRix.Platform.Drawing.Rect rectangle, BitmapSource sourceBitmap) {
            System.Windows.Rect bounds = new System.Windows.Rect(0, 0, rectangle.Width, rectangle.Height);

            var drawVisual = new DrawingVisual();
            using (DrawingContext drawingContext = drawVisual.RenderOpen()) {
                drawingContext.DrawImage(sourceBitmap, bounds);
            }
            var resizedSourceBitmap = new RenderTargetBitmap((int)bounds.Width, (int)bounds.Height, sourceBitmap.DpiX, sourceBitmap.DpiY, sourceBitmap.Format);
            resizedSourceBitmap.Render(drawVisual);
            return resizedSourceBitmap;
        }

        /// <summary>
        /// Moves a host-relative rectangle into the pixel space of the zoomed visual element using
        /// the layout transform scale factors M11 and M22. X works out to (left - hostX) * M11 +
        /// hostX, so the margin stays unscaled: left 150, hostX 50 and zoom 2 give 250. The
        /// vertical host offset is removed and the size is scaled.
        /// </summary>
        DevExpress.ZenmeRix.Platform.Drawing.Rect PerformScalingCorrections(DevExpress.ZenmeRix.Platform.Drawing.Rect sourceRect) {
            Point hostOffset = GetTextViewHostOffset();
            FrameworkElement visualElement = GetTextViewVisualElement();
            double x = (sourceRect.Left - hostOffset.X + hostOffset.X/visualElement.LayoutTransform.Value.M11)*visualElement.LayoutTransform.Value.M11;
            double y = (sourceRect.Top - hostOffset.Y + 0)*visualElement.LayoutTransform.Value.M22;
            double width = sourceRect.Width*visualElement.LayoutTransform.Value.M11;
            double height = sourceRect.Height*visualElement.LayoutTransform.Value.M22;
            return new DevExpress.ZenmeRix.Platform.Drawing.Rect(x, y, width, height);
        }

        #region Implementation of Abstract Methods
        protected override TextViewLines CreateTextViewLines() { return new WpfTextViewLines(this); }

        /// <summary>
        /// Reads the scroll information under a lock on this and caches the top line, left column
        /// and visible counts before marking them valid; only the positions and visible counts of
        /// the two calls are kept.
        /// </summary>
        protected override void CalcCoordinates() {
            base.CalcCoordinates();
            lock (this) {
                int horizontalMax;
                int horizontalMin;
                int horizontalVisibleColumnCount;
                int horizontalScrollPos;
                int verticalScrollPos;
                int verticalVisibleLineCount;

                GetVerticalScrollInfo(out horizontalMin, out horizontalMax, out verticalVisibleLineCount, out verticalScrollPos);
                GetHorizontalScrollInfo(out horizontalMin, out horizontalMax, out horizontalVisibleColumnCount, out horizontalScrollPos);

                CachedDisplayTopLine = verticalScrollPos;
                CachedDisplayLeftColumn = horizontalScrollPos;
                CachedVisibleLineCount = verticalVisibleLineCount;
                CachedVisibleColumnCount = horizontalVisibleColumnCount;
                CachedCoordinatesValid = true;
            }
        }

        protected override void CalcTopAndBottomLines() {
            base.CalcTopAndBottomLines();
            if (VsWpfTextView == null) {
                CachedTopLine = -1;
                CachedBottomLine = -1;
                return;
            }
            IWpfTextViewLineCollection lines = VsWpfTextView.TextViewLines;
            if (lines == null || lines.Count == 0) {
                CachedTopLine = -1;
                CachedBottomLine = -1;
                return;
            }
            if (!CachedCoordinatesValid)
                CalcCoordinates();
            CachedTopLine = GetLineNumber(lines.FirstVisibleLine);
            CachedBottomLine = GetLineNumber(lines.LastVisibleLine);
            CachedTopLine += 1;
            CachedBottomLine += 1;
            CachedTopAndBottomLinesValid = true;
        }

        /// <summary>
        /// A point counts as visible only when a formatted line contains it and it is not hidden
        /// inside a collapsed outlining region; the zero-length range exists only to build a
        /// snapshot span for that point.
        /// </summary>
        protected override bool CheckLineOffsetIsVisible(int line, int offset) {
            if (VsWpfTextView == null)
                return false;
            DevExpress.SolriNex.StructuralParser.SourcePoint startPoint = new DevExpress.SolriNex.StructuralParser.SourcePoint(line, offset);
            DevExpress.SolriNex.StructuralParser.SourceRange range = new DevExpress.SolriNex.StructuralParser.SourceRange(startPoint, startPoint);
            SnapshotSpan snapshotSpan = SourceRangeConverter.GetSnapshotSpan(VsWpfTextView.TextSnapshot, range);
            IWpfTextViewLineCollection lines = VsWpfTextView.TextViewLines;
            IWpfTextViewLine visualSnapshotLine = lines.GetTextViewLineContainingBufferPosition(snapshotSpan.Start);
            if(visualSnapshotLine == null)
                return false;
            return !IsInCollapsedRegion(snapshotSpan);
        }

        /// <summary>
        /// Removes the same four handlers as ehClosed before the base class disposes.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (_VsWpfTextView != null) {
                _VsWpfTextView.Closed -= ehClosed;
                _VsWpfTextView.LayoutChanged -= ehLayoutChanged;
                _VsWpfTextView.MouseHover -= ehMouseHover;
                _VsWpfTextView.ZoomLevelChanged -= ehZoomLevelChanged;
            }
            _VsWpfTextView = null;
            base.Dispose(disposing);
        }

        /// <summary>
        /// Takes a 1-based line and offset and returns a point relative to the host control. It
        /// starts from the negative viewport scroll, adds the margin offset, then adds character
        /// bounds scaled by the device DPI factors when useDpiCorrection is set. It returns an
        /// empty point when the element is detached or the layout lags the buffer.
        /// </summary>
        protected override System.Drawing.Point GetPointOfLineColumn(int line, int virtualOffset, bool logErrors, bool useDpiCorrection) {
            // Character bounds are in view space, whose origin sits at (ViewportLeft,
            // ViewportTop); e.g. a character at x 500 with ViewportLeft 420 lands 80 units into
            // the element before the margin offset is added.
            double xCorrection = -VsWpfTextView.ViewportLeft;
            double yCorrection = -VsWpfTextView.ViewportTop;
            double xDpi = 1;
            double yDpi = 1;
            line--;
            virtualOffset--;
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (visualElement == null)
                return System.Drawing.Point.Empty;
            if (useDpiCorrection) {
                PresentationSource source = PresentationSource.FromVisual(visualElement);
                if (source != null) {
                    var matrix = source.CompositionTarget.TransformToDevice;
                    xDpi = matrix.M11;
                    yDpi = source.CompositionTarget.TransformToDevice.M22;
                }
            }

            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return System.Drawing.Point.Empty;
            // While the view's snapshot is older than the buffer's, line numbers from the current
            // snapshot may not match the formatted lines, so no point is computed.
            if (!IsLayoutInSync)
                return System.Drawing.Point.Empty;
            FrameworkElement textViewVisualElement = GetTextViewHostControl();
            System.Windows.Point visualElementLocation = VsWpfTextView.VisualElement.PointToScreen(new System.Windows.Point(0, 0));
            System.Windows.Point hostLocation = textViewVisualElement.PointToScreen(new System.Windows.Point(0.0, 0.0));
            xCorrection += visualElementLocation.X - hostLocation.X;
            yCorrection += visualElementLocation.Y - hostLocation.Y;
            var snapshot = CurrentSnapshot;
            if (line < 0 || line > snapshot.LineCount || virtualOffset < 0)
                return System.Drawing.Point.Empty;
            var snapshotLine = snapshot.GetLineFromLineNumber(line);
            if (snapshotLine.Start.Position + virtualOffset < snapshotLine.Start.Position)
                return System.Drawing.Point.Empty;
            // An offset past the line's length becomes virtual space: the position stays at the
            // line end and the surplus is counted in VirtualSpaces. With line length 10, offset 14
            // and ColumnWidth 7, the point lands 28 units right of the end.
            var virtualSnapshotPoint = new VirtualSnapshotPoint(snapshotLine, virtualOffset);
            var textViewLine = VsWpfTextView.GetTextViewLineContainingBufferPosition(virtualSnapshotPoint.Position);
            TextBounds characterBounds;
            // If the formatted line does not contain the position, such as inside collapsed text,
            // x is taken from the start of that line instead.
            if (textViewLine.ContainsBufferPosition(virtualSnapshotPoint.Position)) {
                characterBounds = textViewLine.GetCharacterBounds(virtualSnapshotPoint.Position);
            }
            else{
                characterBounds = textViewLine.GetCharacterBounds(textViewLine.Start);
            }
 
            double left = xCorrection + characterBounds.Left * xDpi;
            if (virtualSnapshotPoint.IsInVirtualSpace)
                left += virtualSnapshotPoint.VirtualSpaces * VsWpfTextView.FormattedLineSource.ColumnWidth;
            double top = yCorrection;
            // Unattached lines are not laid out, so their Top is unusable. The y is estimated from
            // the first formatted line when the point is above the formatted span, or from the
            // last otherwise, plus line height times the line distance. Example: anchor Top 300,
            // height 15, three lines further gives 345.
            if(textViewLine.VisibilityState != VisibilityState.Unattached)
                top += characterBounds.Top * yDpi;
            else{
                ITextViewLine firstVisibleLine = virtualSnapshotPoint.Position < VsWpfTextView.TextViewLines.FormattedSpan.Start ? VsWpfTextView.TextViewLines[0] : VsWpfTextView.TextViewLines[VsWpfTextView.TextViewLines.Count - 1];
                var firstCollapsedLineLineNumber = CurrentSnapshot.GetLineNumberFromPosition(firstVisibleLine.Start);
                top += firstVisibleLine.Top + firstVisibleLine.Height*(snapshotLine.LineNumber - firstCollapsedLineLineNumber);
            }
            System.Windows.Point wpfPoint = new System.Windows.Point(left, top);
            return WpfDrawingHelper.ToGdiPoint(wpfPoint);
        }
        /// <summary>
        /// Adds the host offset to a point in visual-element space. A point at (0,0) counts as
        /// empty for System.Drawing.Point and is returned unchanged as empty.
        /// </summary>
        public override System.Drawing.Point GetHostElementPoint(System.Drawing.Point visualPoint) {
            if(visualPoint.IsEmpty)
                return System.Drawing.Point.Empty;
            Point hostOffset = this.GetTextViewHostOffset();
            System.Windows.Point wpfPoint = new System.Windows.Point(visualPoint.X + hostOffset.X, visualPoint.Y + hostOffset.Y);
            return WpfDrawingHelper.ToGdiPoint(wpfPoint);
        }
        /// <summary>
        /// Only the location is converted; the size is kept, and an all-zero rectangle comes back
        /// empty.
        /// </summary>
        public override System.Drawing.Rectangle GetHostElementRect(System.Drawing.Rectangle visualRect) {
            if(visualRect.IsEmpty)
                return System.Drawing.Rectangle.Empty;
            visualRect.Location = this.GetHostElementPoint(visualRect.Location);
            return visualRect;
        }
        /// <summary>
        /// Inverse of GetHostElementPoint: a host x of 75 with a 60-unit margin becomes 15.
        /// </summary>
        public override System.Drawing.Point GetVisualElementPoint(System.Drawing.Point hostPoint) {
            Point hostOffset = this.GetTextViewHostOffset();
            System.Windows.Point wpfPoint = new System.Windows.Point(hostPoint.X - hostOffset.X, hostPoint.Y - hostOffset.Y);
            return WpfDrawingHelper.ToGdiPoint(wpfPoint);
        }
        public override System.Drawing.Point GetVisualElementPoint(DevExpress.SolriNex.StructuralParser.SourcePoint point) {
            if(point.IsEmpty)
                return System.Drawing.Point.Empty;
            // GetPointOfLineColumn gives a host-relative point, which is then moved into
            // visual-element space.
            System.Drawing.Point gdiPoint = this.GetPointOfLineColumn(point.Line, point.Offset);
            return this.GetVisualElementPoint(gdiPoint);
        }
        /// <summary>
        /// Takes a host-relative point. Points whose x lies within the margin width are mapped
        /// through the host control; others are shifted into the visual element's space and mapped
        /// through it, so the element's own transforms apply to the text area.
        /// </summary>
        public override System.Drawing.Point ToScreenPoint(System.Drawing.Point clientPoint) {
            FrameworkElement visualElement = GetTextViewVisualElement();
            FrameworkElement textViewVisualElement = GetTextViewHostControl();
            if (visualElement == null || textViewVisualElement == null)
                return System.Drawing.Point.Empty;
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return System.Drawing.Point.Empty;
            var textHostLocation = textViewVisualElement.PointToScreen(new System.Windows.Point(0.0, 0.0));
            var visualElementlocation = visualElement.PointToScreen(new System.Windows.Point(0.0, 0.0));
            double offsetX = visualElementlocation.X - textHostLocation.X;
            double offsetY = visualElementlocation.Y - textHostLocation.Y;
            var clientWpfPoint = WpfDrawingHelper.ToWpfPoint(clientPoint);
            System.Windows.Point screenWpfPoint = new System.Windows.Point(0, 0);
            if(clientPoint.X <= offsetX) {
                screenWpfPoint = textViewVisualElement.PointToScreen(clientWpfPoint);
            }
            else{
                clientWpfPoint.X -= offsetX;
                clientWpfPoint.Y -= offsetY;
                screenWpfPoint = visualElement.PointToScreen(clientWpfPoint);
            }
            return WpfDrawingHelper.ToGdiPoint(screenWpfPoint);
        }
        /// <summary>
        /// Maps a screen point into the visual element and adds the host offset, giving the
        /// host-relative space that ToScreenPoint takes.
        /// </summary>
        public override System.Drawing.Point ToClientPoint(System.Drawing.Point screenPoint) {
            Point hostOffset = GetTextViewHostOffset();
            var screenWpfPoint = WpfDrawingHelper.ToWpfPoint(screenPoint);
            FrameworkElement visualElement = GetTextViewVisualElement();
            if(visualElement == null)
                return System.Drawing.Point.Empty;
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return System.Drawing.Point.Empty;
            System.Windows.Point clientWpfPoint = visualElement.PointFromScreen(screenWpfPoint);
            clientWpfPoint.X += hostOffset.X;
            clientWpfPoint.Y += hostOffset.Y;
            System.Drawing.Point clientPoint = WpfDrawingHelper.ToGdiPoint(clientWpfPoint);
            return clientPoint;
        }
        /// <summary>
        /// Converts both corners separately; Math.Abs keeps the size non-negative, and the top-left
        /// corner's screen point is the origin.
        /// </summary>
        public override System.Drawing.Rectangle ToScreenRect(System.Drawing.Rectangle clientRect) {
            System.Drawing.Point topLeftScreenPoint = this.ToScreenPoint(clientRect.Location);
            System.Drawing.Point bottomRightScreenPoint = this.ToScreenPoint(new System.Drawing.Point(clientRect.Right, clientRect.Bottom));
            int width = Math.Abs(bottomRightScreenPoint.X - topLeftScreenPoint.X);
            int height = Math.Abs(bottomRightScreenPoint.Y - topLeftScreenPoint.Y);
            return new System.Drawing.Rectangle(topLeftScreenPoint, new System.Drawing.Size(width, height));
        }
        /// <summary>
        /// Focus is only requested while the visual element is connected to a presentation source;
        /// Activate does the same.
        /// </summary>
        public override void SetFocus() {
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (visualElement == null)
                return;
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return;
            visualElement.Focus();
        }

        /// <summary>
        /// Starts from the point of the row and column, then moves inside that character's cell by
        /// the given fractions. Example: PercentageOfColumnWidth 0.5 and a character width of 8 add
        /// 4 to x.
        /// </summary>
        public override bool GetPoint(DocPoint point, out System.Drawing.Point result) {
            result = System.Drawing.Point.Empty;
            if (!GetPointFromLineAndColumn(point.Row, point.Column, out result)) {
                result = System.Drawing.Point.Empty;
                return false;
            }
            var sourcePoint = GetSourcePoint(point);
            var snapshot = CurrentSnapshot;
            var snapshotPoint = SourceRangeConverter.GetSnapshotPoint(snapshot, sourcePoint);
            var textLine = VsWpfTextView.GetTextViewLineContainingBufferPosition(snapshotPoint);
            if (textLine == null) {
                result = System.Drawing.Point.Empty;
                return false;
            }
            var characterBounds = textLine.GetCharacterBounds(snapshotPoint);
            result = new System.Drawing.Point(result.X + (int)(point.PercentageOfColumnWidth * characterBounds.Width), result.Y + (int)(point.PercentageOfRowHeight * characterBounds.Height));
            return true;
        }

        /// <summary>
        /// The input is treated as device pixels and converted to WPF units through
        /// TransformFromDevice, e.g. 300 pixels at 150% scaling become 200. As a host-relative
        /// point it then has the margin width removed.
        /// </summary>
        public override void GetLineAndColumn(System.Drawing.Point clientPoint, out int line, out int column) {
            line = -1;
            column = -1;
            FrameworkElement visual = GetTextViewVisualElement();
            PresentationSource source = PresentationSource.FromVisual(visual);
            System.Windows.Point wpfPoint = WpfDrawingHelper.ToWpfPoint(clientPoint);
            if (source != null)
                wpfPoint = source.CompositionTarget.TransformFromDevice.Transform(wpfPoint);
            GetLineAndColumn(wpfPoint, true, out line, out column);
        }

        public override void GetLineAndColumnUnderMouse(out int lineNumber, out int column) {
            lineNumber = -1;
            column = -1;
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (visualElement == null)
                return;
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return;
            // Mouse.GetPosition is already relative to the visual element, so the margin
            // correction is turned off below.
            System.Windows.Point mousePosition = Mouse.GetPosition(visualElement);
            GetLineAndColumn(mousePosition, false, out lineNumber, out column);
        }

        /// <summary>
        /// Locking and unlocking are no-ops for this view.
        /// </summary>
        public override void LockView() { }
        public override void UnlockView() { }
        /// <summary>
        /// Hides or shows the editor caret through IsHidden; both methods do nothing without a view
        /// or caret.
        /// </summary>
        public override void HideCaret() {
            if (VsWpfTextView == null)
                return;
            ITextCaret caret = VsWpfTextView.Caret;
            if (caret == null)
                return;
            caret.IsHidden = true;
        }
        public override void ShowCaret() {
            if (VsWpfTextView == null)
                return;
            ITextCaret caret = VsWpfTextView.Caret;
            if (caret == null)
                return;
            caret.IsHidden = false;
        }
        public override void Activate() {
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (visualElement == null)
                return;
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return;
            visualElement.Focus();
        }

        /// <summary>
        /// Returns the device scale factor rather than a DPI value, e.g. 1.5 at 144 DPI, read from
        /// the host control's composition target; 1 when it is not connected.
        /// </summary>
        protected override double GetDpiX() {
            FrameworkElement visualElement = GetTextViewHostControl();
            PresentationSource source = PresentationSource.FromVisual(visualElement);
            if (source != null && source.CompositionTarget != null) {
                var matrix = source.CompositionTarget.TransformToDevice;
                return source.CompositionTarget.TransformToDevice.M11;
            }
            return 1;
        }
        protected override double GetDpiY() {
            FrameworkElement visualElement = GetTextViewHostControl();
            PresentationSource source = PresentationSource.FromVisual(visualElement);
            if (source != null && source.CompositionTarget != null) {
                var matrix = source.CompositionTarget.TransformToDevice;
                return source.CompositionTarget.TransformToDevice.M22;
            }
            return 1;
        }

        /// <summary>
        /// Renders the whole host control, margins included, at its size times the layout zoom. The
        /// DPI is 96 times the device scale, so 125% scaling yields 120.
        /// </summary>
        public override Image GetTextViewImage() {
            FrameworkElement visualElement = GetTextViewHostControl();
            PresentationSource source = PresentationSource.FromVisual(visualElement);
            double dpiX = 96;
            double dpiY = 96;
            if (source != null && source.CompositionTarget != null) {
                var matrix = source.CompositionTarget.TransformToDevice;
                dpiX *= matrix.M11;
                dpiY *= matrix.M22;
            }
            int width = (int)(visualElement.ActualWidth * visualElement.LayoutTransform.Value.M11);
            int height = (int)(visualElement.ActualHeight * visualElement.LayoutTransform.Value.M22);
            RenderTargetBitmap image = new RenderTargetBitmap(width, height, dpiX, dpiY, PixelFormats.Pbgra32);
            image.Render(visualElement);
            return new Image(image);
        }
        /// <summary>
        /// Crops a region out of the full view image. The rectangle is moved into the image's
        /// zoomed pixel space, the pixels are copied out, and the result is stretched back to the
        /// requested rectangle's size.
        /// </summary>
        public override Image GetTextViewImage(DevExpress.ZenmeRix.Platform.Drawing.Rect rectangle) {
            var image = GetTextViewImage();
            var correctedRectangle = PerformScalingCorrections(rectangle);
            if (image == null)
                return null;
            var source = image.GetSpecificImage<RenderTargetBitmap>() as BitmapSource;
            if (source == null)
                return null;
            PixelFormat pixelFormat = source.Format;
            int width = (int)correctedRectangle.Width;
            int height = (int)correctedRectangle.Height;
            // Row length in bytes, rounded up to whole bytes; e.g. width 101 at 32 bits per pixel
            // gives (3232 + 7) / 8 = 404.
            int stride = (width * pixelFormat.BitsPerPixel + 7) / 8;
            byte[] pixelBuffer = new byte[stride * height];
            Int32Rect targetRect = new Int32Rect((int)correctedRectangle.X, (int)correctedRectangle.Y, width, height);
            source.CopyPixels(targetRect, pixelBuffer, stride, 0);
            var bitmapSource = BitmapSource.Create(width, height, 96, 96, pixelFormat, null /*BitmapPalette*/, pixelBuffer, stride);

            bitmapSource = this.ResizeImageToFitBounds(rectangle, bitmapSource);
            return new Image(bitmapSource);
        }
        public override DevExpress.ZenmeRix.Platform.Drawing.Rect GetRectangleFromSourceRange(SourceRange sourceRange) {
            return GetRectangleFromSourceRange(sourceRange, false);
        }
        /// <summary>
        /// The top-left comes from the range start. The width is only the horizontal distance
        /// between the start and end points, even for ranges over several lines. The height sums
        /// the heights of the formatted lines spanned, scaled by DpiY when requested; unformatted
        /// lines add nothing, e.g. three lines of 16 give 48.
        /// </summary>
        public override DevExpress.ZenmeRix.Platform.Drawing.Rect GetRectangleFromSourceRange(SourceRange sourceRange, bool useDpiCorrection) {
            SourceRange logicalRange = sourceRange.LogicalRange;
            SourcePoint startPoint = logicalRange.Start;
            SourcePoint endPoint = logicalRange.End;
            System.Drawing.Point startGdiPoint = this.GetPoint(startPoint.Line, startPoint.Offset, useDpiCorrection);
            System.Drawing.Point endGdiPoint = this.GetPoint(endPoint.Line, endPoint.Offset, useDpiCorrection);
            double width = Math.Abs(endGdiPoint.X - startGdiPoint.X);
            double height = 0;
            double correction = 1;
            if (useDpiCorrection)
                correction = DpiY;
            // Source lines are 1-based while GetTextViewLine expects 0-based numbers, hence the -1
            // on both bounds.
            for (int line = startPoint.Line-1; line <= endPoint.Line-1; line++) {
                ITextViewLine textViewLine = GetTextViewLine(line);
                if (textViewLine != null)
                    height += textViewLine.Height * correction;
            }
            return new DevExpress.ZenmeRix.Platform.Drawing.Rect(startGdiPoint.X, startGdiPoint.Y, width, height);
        }

        public override void UnlockView(bool invalidate) { }

        /// <summary>
        /// The font size in points is turned into WPF units with FontScalingFactor, e.g. 12 pt
        /// becomes 16; with useDisplayFormat the text is measured in Display formatting mode
        /// instead of the default.
        /// </summary>
        public override System.Drawing.SizeF MeasureString(string text, System.Drawing.Font font, bool useDisplayFormat) {
            Typeface typeface = new Typeface(font.Name);
            System.Windows.Media.Brush brush = System.Windows.Media.Brushes.Black;
            double fontSize = FontScalingFactor * font.Size;
            FormattedText formattedText = new FormattedText(text, CultureInfo.InvariantCulture, System.Windows.FlowDirection.LeftToRight, typeface, fontSize, brush);
            if (useDisplayFormat) {
                formattedText = new FormattedText(text, CultureInfo.InvariantCulture, System.Windows.FlowDirection.LeftToRight, typeface, fontSize, brush, new NumberSubstitution(), TextFormattingMode.Display);
            }
            System.Drawing.SizeF result = new System.Drawing.SizeF((float)formattedText.Width, (float)formattedText.Height);
            return result;
        }

        /// <summary>
        /// Builds the frame from the character rectangles at the range's start and end, each with a
        /// point placed inside it by the given fractions, and offsets the result by the negative
        /// host offset. An empty range, a missing view or any exception returns
        /// ElementFrameGeometry.Zero.
        /// </summary>
        public override ElementFrameGeometry CalculateGeometry(SourceRange range, Point startFraction, Point endFraction) {
            ElementFrameGeometry geometry = ElementFrameGeometry.Zero;
            if (range.IsEmpty || VsWpfTextView == null)
                return geometry;
            try {
                ITextSnapshot snapshot = VsWpfTextView.TextSnapshot;
                DevExpress.ZenmeRix.Platform.Drawing.Rect topLeftCharRect = GetCharRect(SourceRangeConverter.GetSnapshotPoint(snapshot, range.Start));
                Point topLeft = GetCharPoint(topLeftCharRect, startFraction.X, startFraction.Y);
                DevExpress.ZenmeRix.Platform.Drawing.Rect bottomRightCharRect = GetCharRect(SourceRangeConverter.GetSnapshotPoint(snapshot, range.End));
                Point bottomRight = GetCharPoint(bottomRightCharRect, endFraction.X, endFraction.Y);
                geometry = new ElementFrameGeometry(topLeft, topLeftCharRect, bottomRight, bottomRightCharRect);
                Point offset = GetTextViewHostOffset();
                geometry.Offset = new Point(-offset.X, -offset.Y);
                return geometry;
            }
            catch {
                return geometry;
            }
        }

        /// <summary>
        /// Its top-left comes from GetPoint in visual-element space and its size from the
        /// character's bounds in the formatted line.
        /// </summary>
        public DevExpress.ZenmeRix.Platform.Drawing.Rect GetCharRect(SnapshotPoint snapshotPoint) {
            Point topLeftPoint = GetPoint(snapshotPoint);
            IWpfTextViewLine textLine = VsWpfTextView.GetTextViewLineContainingBufferPosition(snapshotPoint);
            TextBounds characterBounds = textLine.GetCharacterBounds(snapshotPoint);
            Point bottomRight = new Point(topLeftPoint.X + characterBounds.Width, topLeftPoint.Y + characterBounds.Height);
            return new DevExpress.ZenmeRix.Platform.Drawing.Rect(topLeftPoint.X, topLeftPoint.Y, Math.Abs(bottomRight.X - topLeftPoint.X), Math.Abs(bottomRight.Y - topLeftPoint.Y));
        }

        /// <summary>
        /// GetPoint by line and offset returns a host-relative point; subtracting the host offset
        /// moves it into visual-element coordinates.
        /// </summary>
        public Point GetPoint(SnapshotPoint snapshotPoint) {
            Point topLeftOffset = GetTextViewHostOffset();
            DevExpress.SolriNex.StructuralParser.SourcePoint pos = SourceRangeConverter.GetSourcePoint(snapshotPoint);
            System.Drawing.Point gdiPoint = GetPoint(pos.Line, pos.Offset);
            return new Point(gdiPoint.X - topLeftOffset.X, gdiPoint.Y - topLeftOffset.Y);
        }

        /// <summary>
        /// Linear interpolation inside the rectangle: X 10, width 8 and fraction 0.5 give 14.
        /// </summary>
        public Point GetCharPoint(DevExpress.ZenmeRix.Platform.Drawing.Rect rect, double xFraction, double yFraction) {
            return new Point(rect.X + (xFraction * rect.Width), rect.Y + (yFraction * rect.Height));
        }

        public Point GetTextViewHostOffset() {
            double xOffset;
            double yOffset;
            GetTextViewHostOffset(out xOffset, out yOffset);
            return new Point(xOffset, yOffset);
        }

        /// <summary>
        /// The offset is the margin size between the host control and the text's visual element. It
        /// stays at zero when the element is detached, no host exists, or a screen conversion
        /// throws.
        /// </summary>
        public void GetTextViewHostOffset(out double xOffset, out double yOffset) {
            xOffset = 0;
            yOffset = 0;
            FrameworkElement visualElement = GetTextViewVisualElement();
            if (PresentationSource.FromDependencyObject(visualElement) == null)
                return;
            try{
                var visualElementLocation = visualElement.PointToScreen(new System.Windows.Point(0, 0));
                IWpfTextViewHost textViewHost = GetTextViewHost();
                if (textViewHost == null)
                    return;
                var textHostLocation = textViewHost.HostControl.PointToScreen(new System.Windows.Point(0, 0));
                xOffset = visualElementLocation.X - textHostLocation.X;
                yOffset = visualElementLocation.Y - textHostLocation.Y;
            }
            catch { }
        }
        public override void Invalidate() {
        }
        /// <summary>
        /// Only the existence of an overlapping collapsed region matters, so the loop returns true
        /// on its first item.
        /// </summary>
        public bool IsInCollapsedRegion(SnapshotSpan span) {
            var outliningManager = GetOutliningManager();
            if(outliningManager == null)
                return false;
            var collapsedRegions = outliningManager.GetCollapsedRegions(span);
            if(collapsedRegions == null)
                return false;
            foreach(var collapsedRegion in collapsedRegions)
                return true;
            return false;
        }
        /// <summary>
        /// Takes a 1-based line and returns true when any outlining region touching that line
        /// starts within it, line break included.
        /// </summary>
        public bool StartsRegion(int lineNumber) {
            var snapshotLine = GetSnapshotLine(lineNumber - 1);
            if(snapshotLine == null)
                return false;
            var outliningManager = GetOutliningManager();
            if(outliningManager == null)
                return false;
            var regions = outliningManager.GetAllRegions(snapshotLine.Extent);
            if(regions == null)
                return false;
            foreach(var region in regions){
                var snapshotPoint = region.Extent.GetStartPoint(CurrentSnapshot);
                if(snapshotLine.ExtentIncludingLineBreak.Contains(snapshotPoint))
                    return true;
            }
            return false;
        }
        /// <summary>
        /// Like StartsRegion, but tests where each region ends.
        /// </summary>
        public bool EndsRegion(int lineNumber) {
            var snapshotLine = GetSnapshotLine(lineNumber - 1);
            if (snapshotLine == null)
                return false;
            var outliningManager = GetOutliningManager();
            if(outliningManager == null)
                return false;
            var regions = outliningManager.GetAllRegions(snapshotLine.Extent);
            if (regions == null)
                return false;
            foreach(var region in regions) {
                var snapshotPoint = region.Extent.GetEndPoint(CurrentSnapshot);
                if(snapshotLine.ExtentIncludingLineBreak.Contains(snapshotPoint))
                    return true;
            }
            return false;
        }

        /// <summary>
        /// Takes a 1-based line and reports whether its text overlaps any collapsed region.
        /// </summary>
        public bool InCollapsedRegion(int lineNumber) {
            var snapshotLine = GetSnapshotLine(lineNumber - 1);
            if (snapshotLine == null)
                return false;
            return IsInCollapsedRegion(snapshotLine.Extent);
        }

        /// <summary>
        /// For collapsed regions touching the point's line, the point counts as inside when it is
        /// past a region start on that line or before a region end on it. checkStart and checkEnd
        /// make the exact boundary count too; with a start at offset 12, offset 12 counts only with
        /// checkStart, while 13 always counts.
        /// </summary>
        public bool InCollapsedRegion(SourcePoint pos, bool checkStart, bool checkEnd) {
            var outliningManager = GetOutliningManager();
            if(outliningManager == null)
                return false;
            var snapshotLine = GetSnapshotLine(pos.Line - 1);
            if (snapshotLine == null)
                return false;
            var regions = outliningManager.GetCollapsedRegions(snapshotLine.Extent);
            if(regions == null)
                return false;
            foreach(var region in regions) {
                SnapshotPoint snapshotPoint = region.Extent.GetStartPoint(CurrentSnapshot);
                SourcePoint snapshotSourcePoint = SourceRangeConverter.GetSourcePoint(snapshotPoint);
                if(snapshotLine.ExtentIncludingLineBreak.Contains(snapshotPoint)) {
                    if (checkStart && (pos.Offset == snapshotSourcePoint.Offset) || pos.Offset > snapshotSourcePoint.Offset)
                        return true;
                }
                SnapshotPoint endSnapshotPoint = region.Extent.GetEndPoint(CurrentSnapshot);
                SourcePoint endSnapshotSourcePoint = SourceRangeConverter.GetSourcePoint(endSnapshotPoint);
                if(snapshotLine.ExtentIncludingLineBreak.Contains(endSnapshotPoint)) {
                    if (checkEnd && (pos.Offset == endSnapshotSourcePoint.Offset) || pos.Offset < endSnapshotSourcePoint.Offset)
                        return true;
                }
            }
            return false;
        }
        #endregion

        #region Properties
        /// <summary>
        /// These properties are read straight from the wrapped view and its formatted line source.
        /// </summary>
        public override bool IsFocused { get { return VsWpfTextView.HasAggregateFocus; } }
        public override int TabSize { get { return VsWpfTextView.FormattedLineSource.TabSize; } }
        /// <summary>
        /// ColumnWidth is rounded to whole units, e.g. 7.2 becomes 7.
        /// </summary>
        public override int SpaceWidth { get { return Convert.ToInt32(VsWpfTextView.FormattedLineSource.ColumnWidth); } }
        /// <summary>
        /// A host-relative rectangle at (0,0) covering the viewport plus the margin offset on each
        /// axis.
        /// </summary>
        public override System.Drawing.Rectangle Bounds {
            get {
                Point offset = GetTextViewHostOffset();
                DevExpress.ZenmeRix.Platform.Drawing.Rect rectangle = new DevExpress.ZenmeRix.Platform.Drawing.Rect(0, 0, this.Width + offset.X.Value, this.Height + offset.Y.Value);
                return rectangle.ConvertTo<System.Drawing.Rectangle>();
            }
        }
        /// <summary>
        /// True only when the view has a snapshot and its version equals the buffer's current
        /// version; a missing snapshot becomes -1 and fails the test.
        /// </summary>
        public override bool IsLayoutInSync {
            get {
                if (VsWpfTextView == null)
                    return false;
                ITextSnapshot viewSnapshot = VsWpfTextView.TextSnapshot;
                ITextSnapshot bufferSnapshot = VsWpfTextView.TextBuffer.CurrentSnapshot;
                int viewVersion = viewSnapshot != null ? viewSnapshot.Version.VersionNumber : -1;
                int bufferVersion = bufferSnapshot != null ? bufferSnapshot.Version.VersionNumber : -1;
                return (viewVersion >= 0) && (viewVersion == bufferVersion);
            }
        }
        /// <summary>
        /// Both corners of Bounds pass through ToScreenPoint, so the margin and text areas are each
        /// converted by their own element.
        /// </summary>
        public override System.Drawing.Rectangle ScreenBounds {
            get {
                System.Drawing.Point location = this.ToScreenPoint(this.Bounds.Location);
                System.Drawing.Point corner = this.ToScreenPoint(new System.Drawing.Point(this.Bounds.Right, this.Bounds.Bottom));
                return new System.Drawing.Rectangle(location, new System.Drawing.Size(corner.X - location.X, corner.Y - location.Y));
            }
        }
        public override int Width { get { return Convert.ToInt32(VsWpfTextView.ViewportWidth); } }
        public override int Height { get { return Convert.ToInt32(VsWpfTextView.ViewportHeight); } }
        public override double TextLineHeight { get { return VsWpfTextView.LineHeight; } }
        /// <summary>
        /// 96 / 72, about 1.333, converts a size in points into WPF units.
        /// </summary>
        public override double FontScalingFactor { get { return (double)96 / 72; } }
        /// <summary>
        /// The horizontal host offset, truncated to whole units.
        /// </summary>
        public override int GutterWidth {
            get {
                return (int)this.GetTextViewHostOffset().X.Value;
            }
        }
        /// <summary>
        /// Adornments need a visual element connected to a presentation source, the same test other
        /// members use before screen conversions.
        /// </summary>
        public override bool CanBeDecorated {
            get {
                FrameworkElement visualElement = GetTextViewVisualElement();
                return !(PresentationSource.FromDependencyObject(visualElement) == null);
            }
        }
        #endregion
    }
}
