// The core's text views: the view of a host editor window (IVsTextView) that the GDI and WPF editors' views
// derive from, its lines, the views of each document, edit and doc points, and the document's history of edits
// that moves a range past later edits.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.TextBuffers;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// The view of a text document. A view over a host editor window (IVsTextView) takes its lines, scroll state
	/// and pixels from the window; a view of a document that no window shows (the document's own) keeps its top
	/// line and has no pixels.
	/// </summary>
	public class TextView : DisposableObject {
		public const int DefaultVisibleLineCount = 40;
		public const int DefaultVisibleColumnCount = 120;
		const int SB_HORZ = 0;
		const int SB_VERT = 1;
		readonly TextDocument _TextDocument;
		readonly Caret _Caret;
		readonly TextViewSelection _Selection;
		IVsTextView _VsTextView;
		int _TopLine = 1;
		int _LeftColumn;
		TextViewLines _TextViewLines;
		AdornmentsHost _AdornmentsHost;

		protected int CachedTopLine;
		protected int CachedBottomLine;
		protected bool CachedTopAndBottomLinesValid;
		protected int CachedDisplayTopLine;
		protected int CachedDisplayLeftColumn;
		protected int CachedVisibleLineCount;
		protected int CachedVisibleColumnCount;
		protected bool CachedCoordinatesValid;

		internal TextView(TextDocument document) {
			_TextDocument = document;
			_Caret = new Caret(this);
			_Selection = new TextViewSelection(this);
		}
		/// <summary>The view of a host editor window; its document is the one the host opens it for (its active one).</summary>
		protected TextView(IVsTextView vsTextView)
			: this(SolriNex.Documents.ActiveTextDocument) {
			_VsTextView = vsTextView;
		}
		public TextDocument TextDocument { get { return _TextDocument; } }
		/// <summary>The view of the host's active document.</summary>
		public bool IsActive { get { return SolriNex.Documents.ActiveTextView == this; } }
		public Caret Caret { get { return _Caret; } }
		public TextViewSelection Selection { get { return _Selection; } }
		public IVsTextView VsTextView { get { return _VsTextView; } }
		/// <summary>The host's view as its layered interfaces (IVsTextViewEx, IVsLayeredTextView) are asked of.</summary>
		public object VsLayeredTextView { get { return _VsTextView; } }
		/// <summary>The editor window; zero for a view no window shows.</summary>
		public IntPtr Handle { get { return _VsTextView == null ? IntPtr.Zero : _VsTextView.GetWindowHandle(); } }
		protected Control Window { get { return Handle == IntPtr.Zero ? null : Control.FromHandle(Handle); } }

		#region Lines and scrolling
		/// <summary>Drops what was read of the window (lines, scroll state), so it is read again when asked for.</summary>
		public void InvalidateAllData() {
			lock (this) {
				CachedTopAndBottomLinesValid = false;
				CachedCoordinatesValid = false;
			}
		}
		public virtual void GetVerticalScrollInfo(out int min, out int max, out int visibleUnits, out int firstVisibleUnit) {
			if (_VsTextView != null) {
				_VsTextView.GetScrollInfo(SB_VERT, out min, out max, out visibleUnits, out firstVisibleUnit);
				return;
			}
			min = 0;
			max = _TextDocument == null ? 0 : _TextDocument.LineCount - 1;
			visibleUnits = DefaultVisibleLineCount;
			firstVisibleUnit = _TopLine - 1;
		}
		public virtual void GetHorizontalScrollInfo(out int min, out int max, out int visibleUnits, out int firstVisibleUnit) {
			if (_VsTextView != null) {
				_VsTextView.GetScrollInfo(SB_HORZ, out min, out max, out visibleUnits, out firstVisibleUnit);
				return;
			}
			min = 0;
			max = int.MaxValue;
			visibleUnits = DefaultVisibleColumnCount;
			firstVisibleUnit = _LeftColumn;
		}
		/// <summary>Reads the scroll state: the first line and column in sight (from 0) and how many fit.</summary>
		protected virtual void CalcCoordinates() {
			int min, max, visible, first;
			GetVerticalScrollInfo(out min, out max, out visible, out first);
			lock (this) {
				CachedDisplayTopLine = first;
				CachedVisibleLineCount = visible;
			}
			GetHorizontalScrollInfo(out min, out max, out visible, out first);
			lock (this) {
				CachedDisplayLeftColumn = first;
				CachedVisibleColumnCount = visible;
				CachedCoordinatesValid = true;
			}
		}
		/// <summary>The first and last lines in sight, from 1.</summary>
		protected virtual void CalcTopAndBottomLines() {
			if (!CachedCoordinatesValid)
				CalcCoordinates();
			CachedTopLine = CachedDisplayTopLine + 1;
			CachedBottomLine = CachedDisplayTopLine + CachedVisibleLineCount;
			if (_TextDocument != null && CachedBottomLine > _TextDocument.LineCount)
				CachedBottomLine = Math.Max(CachedTopLine, _TextDocument.LineCount);
			CachedTopAndBottomLinesValid = true;
		}
		void EnsureCoordinates() {
			if (!CachedCoordinatesValid)
				CalcCoordinates();
		}
		public int TopLine {
			get {
				if (!CachedTopAndBottomLinesValid)
					CalcTopAndBottomLines();
				return CachedTopLine;
			}
		}
		public int BottomLine {
			get {
				if (!CachedTopAndBottomLinesValid)
					CalcTopAndBottomLines();
				return CachedBottomLine;
			}
		}
		public int DisplayTopLine { get { EnsureCoordinates(); return CachedDisplayTopLine; } }
		public int DisplayLeftColumn { get { EnsureCoordinates(); return CachedDisplayLeftColumn; } }
		public int VisibleLineCount { get { EnsureCoordinates(); return CachedVisibleLineCount; } }
		public int VisibleColumnCount { get { EnsureCoordinates(); return CachedVisibleColumnCount; } }
		/// <summary>The first column in sight, counted from 0.</summary>
		public int HorizontalScrollPosition {
			get { return DisplayLeftColumn; }
			set {
				if (_VsTextView != null)
					_VsTextView.SetScrollPosition(SB_HORZ, Math.Max(0, value));
				else
					_LeftColumn = Math.Max(0, value);
				InvalidateAllData();
			}
		}
		/// <summary>Scrolls so that the range is in sight: its end, then its start.</summary>
		public void ShowText(SourceRange range) {
			MakeVisible(range.End);
			MakeVisible(range.Start);
		}
		public int LengthOfLine(int line) {
			return _TextDocument.GetLine(line).Length;
		}
		/// <summary>The first line in sight, counted from 0.</summary>
		public int VerticalScrollPosition {
			get { return DisplayTopLine; }
			set {
				int line = Math.Max(0, Math.Min(value, Math.Max(0, _TextDocument.LineCount - 1)));
				if (_VsTextView != null)
					_VsTextView.SetScrollPosition(SB_VERT, line);
				else
					_TopLine = line + 1;
				InvalidateAllData();
			}
		}
		public bool LineOffsetIsVisible(SourcePoint point) {
			return CheckLineOffsetIsVisible(point.Line, point.Offset);
		}
		/// <summary>True when the line is in sight and (for a view with columns) the offset's column too.</summary>
		protected virtual bool CheckLineOffsetIsVisible(int line, int offset) {
			if (line < TopLine || line > BottomLine)
				return false;
			if (VisibleColumnCount <= 0)
				return true;
			int column = _TextDocument.OffsetToTabColumn(line, offset);
			return column > DisplayLeftColumn && column <= DisplayLeftColumn + VisibleColumnCount + 1;
		}
		/// <summary>Scrolls so that the point's line is in sight, at the nearest edge.</summary>
		public void MakeVisible(SourcePoint point) {
			if (point.Line < TopLine)
				VerticalScrollPosition = point.Line - 1;
			else if (point.Line > BottomLine)
				VerticalScrollPosition = point.Line - VisibleLineCount;
		}
		public virtual void GetDisplayLeftAndRightColumns(out int left, out int right) {
			left = DisplayLeftColumn + 1;
			right = left + VisibleColumnCount;
		}
		public virtual int GetDisplayLeftColumn(int line) {
			return DisplayLeftColumn + 1;
		}
		public TextViewLines Lines { get { return TextViewLines; } }
		public TextViewLines TextViewLines {
			get {
				if (_TextViewLines == null)
					_TextViewLines = CreateTextViewLines();
				return _TextViewLines;
			}
		}
		protected virtual TextViewLines CreateTextViewLines() {
			return new TextViewLines(this);
		}
		#endregion

		#region Metrics
		System.Drawing.Size _Cell;
		/// <summary>A character cell of the editor's font: the grid of a view that no window shows.</summary>
		System.Drawing.Size Cell {
			get {
				if (_Cell.IsEmpty)
					using (Font font = SolriNex.VSSettings.Font)
						_Cell = new System.Drawing.Size(TextRenderer.MeasureText("M", font, System.Drawing.Size.Empty, TextFormatFlags.NoPadding).Width, font.Height);
				return _Cell;
			}
		}
		public virtual double TextLineHeight {
			get {
				int height = 0;
				if (_VsTextView == null)
					return Cell.Height;
				_VsTextView.GetLineHeight(out height);
				return height;
			}
		}
		public int LineHeight { get { return (int)Math.Round(TextLineHeight); } }
		/// <summary>The width of one column: the distance between a line's first two columns in the window.</summary>
		public int ColumnWidth {
			get {
				if (_VsTextView == null)
					return Cell.Width;
				Microsoft.VisualStudio.OLE.Interop.POINT[] first = new Microsoft.VisualStudio.OLE.Interop.POINT[1];
				Microsoft.VisualStudio.OLE.Interop.POINT[] second = new Microsoft.VisualStudio.OLE.Interop.POINT[1];
				_VsTextView.GetPointOfLineColumn(0, 0, first);
				_VsTextView.GetPointOfLineColumn(0, 1, second);
				return second[0].x - first[0].x;
			}
		}
		public virtual int SpaceWidth { get { return ColumnWidth; } }
		public virtual int TabSize { get { return 4; } }
		public virtual double FontScalingFactor { get { return 1; } }
		public virtual int GutterWidth { get { return 0; } }
		protected virtual double GetDpiX() {
			using (Graphics graphics = Graphics.FromHwnd(IntPtr.Zero))
				return graphics.DpiX / 96;
		}
		protected virtual double GetDpiY() {
			using (Graphics graphics = Graphics.FromHwnd(IntPtr.Zero))
				return graphics.DpiY / 96;
		}
		public double DpiX { get { return GetDpiX(); } }
		public double DpiY { get { return GetDpiY(); } }
		public virtual SizeF MeasureString(string text, Font font, bool useDisplayFormat) {
			using (Graphics graphics = Graphics.FromHwnd(IntPtr.Zero))
				return graphics.MeasureString(text, font);
		}
		#endregion

		#region Window
		/// <summary>The client rectangle of the window; for a view no window shows, its grid of cells.</summary>
		public virtual Rectangle Bounds {
			get {
				Control window = Window;
				if (_VsTextView == null)
					return new Rectangle(0, 0, VisibleColumnCount * ColumnWidth, VisibleLineCount * LineHeight);
				return window == null ? Rectangle.Empty : window.ClientRectangle;
			}
		}
		/// <summary>Where a view that no window shows lies on the screen: at the host's main window.</summary>
		static Point MainWindowOrigin {
			get {
				IWin32Window ide = SolriNex.IDE;
				Control window = ide == null ? null : Control.FromHandle(ide.Handle);
				return window == null ? Point.Empty : window.PointToScreen(Point.Empty);
			}
		}
		public virtual Rectangle ScreenBounds { get { return ToScreenRect(Bounds); } }
		public virtual int Width { get { return Bounds.Width; } }
		public virtual int Height { get { return Bounds.Height; } }
		public virtual bool IsFocused {
			get {
				Control window = Window;
				return window != null && window.Focused;
			}
		}
		/// <summary>True while the view shows the buffer's current text, so that positions map to it.</summary>
		public virtual bool IsLayoutInSync { get { return true; } }
		/// <summary>A view can carry adornments when a window shows it.</summary>
		public virtual bool CanBeDecorated { get { return Handle != IntPtr.Zero; } }
		public virtual void SetFocus() {
			if (_VsTextView != null)
				_VsTextView.SendExplicitFocus();
		}
		public virtual void Activate() {
			SetFocus();
			EventNexus.OnTextViewActivated(new TextViewEventArgs(this));
		}
		public virtual void HideCaret() {
			NativeCaret(false);
		}
		public virtual void ShowCaret() {
			NativeCaret(true);
		}
		void NativeCaret(bool show) {
			if (Handle == IntPtr.Zero)
				return;
			try {
				if (show)
					ShowCaret(Handle);
				else
					HideCaret(Handle);
			}
			catch (EntryPointNotFoundException) {
			}
			catch (DllNotFoundException) {
			}
		}
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "HideCaret")]
		static extern bool HideCaret(IntPtr handle);
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "ShowCaret")]
		static extern bool ShowCaret(IntPtr handle);
		/// <summary>Repaints the whole view.</summary>
		public virtual void Invalidate() {
			Control window = Window;
			if (window != null)
				window.Invalidate();
		}
		int _LockCount;
		/// <summary>Stops the window's painting until UnlockView.</summary>
		public virtual void LockView() {
			_LockCount++;
		}
		public virtual void UnlockView() {
			UnlockView(true);
		}
		public virtual void UnlockView(bool invalidate) {
			if (_LockCount > 0)
				_LockCount--;
			if (_LockCount == 0 && invalidate)
				Invalidate();
		}
		public bool IsLocked { get { return _LockCount > 0; } }
		#endregion

		#region Points
		/// <summary>The client point of a line and offset (from 1) in the window; Empty where the window gives none.</summary>
		protected virtual Point GetPointOfLineColumn(int line, int virtualOffset, bool logErrors, bool useDpiCorrection) {
			if (line < 1 || virtualOffset < 1)
				return Point.Empty;
			if (_VsTextView == null)
				return new Point((virtualOffset - 1 - HorizontalScrollPosition) * ColumnWidth, (line - TopLine) * LineHeight);
			Microsoft.VisualStudio.OLE.Interop.POINT[] point = new Microsoft.VisualStudio.OLE.Interop.POINT[1];
			if (_VsTextView.GetPointOfLineColumn(line - 1, virtualOffset - 1, point) != 0)
				return Point.Empty;
			return new Point(point[0].x, point[0].y);
		}
		public Point GetPointOfLineColumn(int line, int offset) {
			return GetPointOfLineColumn(line, offset, true, false);
		}
		public Point GetPoint(int line, int offset) {
			return GetPointOfLineColumn(line, offset, true, false);
		}
		public Point GetPoint(int line, int offset, bool useDpiCorrection) {
			return GetPointOfLineColumn(line, offset, true, useDpiCorrection);
		}
		public Point GetPoint(SourcePoint point) {
			return GetPoint(point.Line, point.Offset);
		}
		/// <summary>The point of a line and display column (tabs expanded); false where there is none.</summary>
		public bool GetPointFromLineAndColumn(int line, int column, out Point result) {
			result = Point.Empty;
			if (_TextDocument == null || line < 1 || line > _TextDocument.LineCount)
				return false;
			result = GetPointOfLineColumn(line, _TextDocument.TabColumnToOffset(line, column));
			return !result.IsEmpty || (line == TopLine && column == DisplayLeftColumn + 1);
		}
		/// <summary>The point of a doc point: its cell's corner moved by the fractions of the cell it names.</summary>
		public virtual bool GetPoint(DocPoint point, out Point result) {
			if (!GetPointFromLineAndColumn(point.Row, point.Column, out result))
				return false;
			result = new Point(result.X + (int)(point.PercentageOfColumnWidth * ColumnWidth), result.Y + (int)(point.PercentageOfRowHeight * LineHeight));
			return true;
		}
		/// <summary>The line and offset (from 1) under a client point; -1 where no line is.</summary>
		public virtual void GetLineAndColumn(Point clientPoint, out int line, out int column) {
			line = -1;
			column = -1;
			int lineHeight = LineHeight;
			int columnWidth = ColumnWidth;
			if (lineHeight <= 0 || columnWidth <= 0)
				return;
			Point origin = GetPointOfLineColumn(TopLine, 1);
			int candidate = TopLine + (int)Math.Floor((double)(clientPoint.Y - origin.Y) / lineHeight);
			if (candidate < 1 || candidate > _TextDocument.LineCount)
				return;
			line = candidate;
			int displayColumn = Math.Max(1, 1 + (int)Math.Floor((double)(clientPoint.X - origin.X) / columnWidth));
			column = _TextDocument.TabColumnToOffset(line, displayColumn);
		}
		public virtual void GetLineAndColumnUnderMouse(out int lineNumber, out int column) {
			GetLineAndColumn(ToClientPoint(Control.MousePosition), out lineNumber, out column);
		}
		public virtual Point ToScreenPoint(Point clientPoint) {
			Control window = Window;
			if (window != null)
				return window.PointToScreen(clientPoint);
			Point origin = MainWindowOrigin;
			return new Point(clientPoint.X + origin.X, clientPoint.Y + origin.Y);
		}
		public virtual Point ToClientPoint(Point screenPoint) {
			Control window = Window;
			if (window != null)
				return window.PointToClient(screenPoint);
			Point origin = MainWindowOrigin;
			return new Point(screenPoint.X - origin.X, screenPoint.Y - origin.Y);
		}
		public virtual Rectangle ToScreenRect(Rectangle clientRect) {
			return new Rectangle(ToScreenPoint(clientRect.Location), clientRect.Size);
		}
		/// <summary>The editor's text area is its window: host and visual element points are the same.</summary>
		public virtual Point GetHostElementPoint(Point visualPoint) {
			return visualPoint;
		}
		public virtual Rectangle GetHostElementRect(Rectangle visualRect) {
			return visualRect;
		}
		public virtual Point GetVisualElementPoint(Point hostPoint) {
			return hostPoint;
		}
		public virtual Point GetVisualElementPoint(SourcePoint point) {
			return point.IsEmpty ? Point.Empty : GetPointOfLineColumn(point.Line, point.Offset);
		}
		/// <summary>The rectangle from the range's start to its end, as high as its lines.</summary>
		public virtual DevExpress.ZenmeRix.Platform.Drawing.Rect GetRectangleFromSourceRange(SourceRange sourceRange) {
			return GetRectangleFromSourceRange(sourceRange, false);
		}
		public virtual DevExpress.ZenmeRix.Platform.Drawing.Rect GetRectangleFromSourceRange(SourceRange sourceRange, bool useDpiCorrection) {
			SourceRange range = sourceRange.LogicalRange;
			Point start = GetPoint(range.Start.Line, range.Start.Offset, useDpiCorrection);
			Point end = GetPoint(range.End.Line, range.End.Offset, useDpiCorrection);
			double height = (range.End.Line - range.Start.Line + 1) * TextLineHeight * (useDpiCorrection ? DpiY : 1);
			return new DevExpress.ZenmeRix.Platform.Drawing.Rect(start.X, start.Y, Math.Abs(end.X - start.X), height);
		}
		/// <summary>
		/// The geometry of a range: each end's character cell (a column wide, a line high) and the point the
		/// fractions of the cell name. Zero for an empty range.
		/// </summary>
		public virtual ElementFrameGeometry CalculateGeometry(SourceRange range, DevExpress.ZenmeRix.Platform.Drawing.Point startFraction, DevExpress.ZenmeRix.Platform.Drawing.Point endFraction) {
			if (range.IsEmpty)
				return ElementFrameGeometry.Zero;
			range = range.LogicalRange;
			DevExpress.ZenmeRix.Platform.Drawing.Rect startCell = GetCharRect(range.Start);
			DevExpress.ZenmeRix.Platform.Drawing.Rect endCell = GetCharRect(range.End);
			return new ElementFrameGeometry(
				new DevExpress.ZenmeRix.Platform.Drawing.Point(startCell.X + startFraction.X * startCell.Width, startCell.Y + startFraction.Y * startCell.Height), startCell,
				new DevExpress.ZenmeRix.Platform.Drawing.Point(endCell.X + endFraction.X * endCell.Width, endCell.Y + endFraction.Y * endCell.Height), endCell);
		}
		DevExpress.ZenmeRix.Platform.Drawing.Rect GetCharRect(SourcePoint point) {
			Point corner = GetPoint(point.Line, point.Offset);
			return new DevExpress.ZenmeRix.Platform.Drawing.Rect(corner.X, corner.Y, ColumnWidth, LineHeight);
		}
		#endregion

		#region Images
		/// <summary>A picture of the window as it is drawn; null for a view no window shows.</summary>
		public virtual DevExpress.ZenmeRix.Platform.Drawing.Image GetTextViewImage() {
			Control window = Window;
			if (window == null || window.Width <= 0 || window.Height <= 0)
				return null;
			Bitmap bitmap = new Bitmap(window.Width, window.Height);
			window.DrawToBitmap(bitmap, new Rectangle(0, 0, window.Width, window.Height));
			return new DevExpress.ZenmeRix.Platform.Drawing.Image(bitmap);
		}
		public virtual DevExpress.ZenmeRix.Platform.Drawing.Image GetTextViewImage(DevExpress.ZenmeRix.Platform.Drawing.Rect rectangle) {
			DevExpress.ZenmeRix.Platform.Drawing.Image image = GetTextViewImage();
			Bitmap bitmap = image == null ? null : image.GetSpecificImage<Bitmap>() as Bitmap;
			if (bitmap == null)
				return null;
			Rectangle crop = Rectangle.Intersect(new Rectangle(0, 0, bitmap.Width, bitmap.Height), new Rectangle((int)rectangle.X, (int)rectangle.Y, (int)rectangle.Width, (int)rectangle.Height));
			return crop.IsEmpty ? null : new DevExpress.ZenmeRix.Platform.Drawing.Image(bitmap.Clone(crop, bitmap.PixelFormat));
		}
		#endregion

		#region Adornments and issues
		readonly List<object> _Adornments = new List<object>();
		/// <summary>Adds an adornment to the layer: a text view adornment to the layer's holder, any other to the view's list.</summary>
		public void AddAdornment(string layer, object adornment) {
			if (adornment == null || _Adornments.Contains(adornment))
				return;
			_Adornments.Add(adornment);
			TextViewAdornment viewAdornment = adornment as TextViewAdornment;
			AdornmentsHost host = GetAdornmentsHost();
			if (viewAdornment != null && host != null)
				((AdornmentsHolder)host.FindHolder(layer)).Add(viewAdornment);
		}
		public void RemoveAdornment(object adornment) {
			if (!_Adornments.Remove(adornment))
				return;
			TextViewAdornment viewAdornment = adornment as TextViewAdornment;
			AdornmentsHost host = GetAdornmentsHost();
			if (viewAdornment != null && host != null)
				foreach (AdornmentsHolder holder in host.Holders)
					holder.Remove(viewAdornment);
		}
		public object[] Adornments { get { return _Adornments.ToArray(); } }
		/// <summary>The adornments of the view, one holder a layer.</summary>
		public AdornmentsHost GetAdornmentsHost() {
			if (_AdornmentsHost == null && !IsDisposed)
				_AdornmentsHost = new AdornmentsHost(this);
			return _AdornmentsHost;
		}
		/// <summary>The code issue under the mouse.</summary>
		public CodeIssue ActiveIssue { get; private set; }
		public void SetActiveIssue(CodeIssue issue) {
			ActiveIssue = issue;
		}
		#endregion

		protected override void Dispose(bool disposing) {
			if (disposing) {
				if (_AdornmentsHost != null)
					_AdornmentsHost.Clear();
				_AdornmentsHost = null;
				if (_TextDocument != null)
					_TextDocument.RemoveView(this);
				_VsTextView = null;
			}
			base.Dispose(disposing);
		}
	}

	/// <summary>The lines of a view as its outlining shows them: which start or end a region, which are collapsed.</summary>
	public class TextViewLines {
		readonly TextView _TextView;
		public TextViewLines(TextView view) {
			_TextView = view;
		}
		public TextView TextView { get { return _TextView; } }
		public int Count { get { return _TextView.TextDocument.LineCount; } }
		RegionDirective FindRegion(Predicate<RegionDirective> match) {
			SourceFile file = _TextView.TextDocument == null ? null : _TextView.TextDocument.FileNodeWithoutParse as SourceFile;
			if (file == null)
				return null;
			foreach (RegionDirective region in file.AllRegions)
				if (match(region))
					return region;
			return null;
		}
		public virtual bool StartsRegion(int lineNumber) {
			return FindRegion(delegate(RegionDirective region) { return region.StartLine == lineNumber; }) != null;
		}
		public virtual bool EndsRegion(int lineNumber) {
			return FindRegion(delegate(RegionDirective region) { return region.EndLine == lineNumber; }) != null;
		}
		/// <summary>True for a line inside a collapsed region (after its first line).</summary>
		public virtual bool InCollapsedRegion(int lineNumber) {
			ICollapsibleRegionsProvider provider = SolriNex.Documents.CollapsibleRegionsProvider;
			if (provider == null)
				return false;
			foreach (SourceRange range in provider.GetCollapsedRanges(_TextView))
				if (lineNumber > range.Start.Line && lineNumber <= range.End.Line)
					return true;
			return false;
		}
		/// <summary>True for a point inside a collapsed region; checkStart and checkEnd count its bounds too.</summary>
		public virtual bool InCollapsedRegion(SourcePoint pos, bool checkStart, bool checkEnd) {
			ICollapsibleRegionsProvider provider = SolriNex.Documents.CollapsibleRegionsProvider;
			if (provider == null)
				return false;
			foreach (SourceRange range in provider.GetCollapsedRanges(_TextView)) {
				if ((pos > range.Start && pos < range.End) || (checkStart && pos == range.Start) || (checkEnd && pos == range.End))
					return true;
			}
			return false;
		}
	}

	/// <summary>Tells which ranges of a view the editor shows collapsed.</summary>
	public interface ICollapsibleRegionsProvider {
		IEnumerable<SourceRange> GetCollapsedRanges(TextView view);
	}

	/// <summary>The views of the host's editor windows, made by the host version's text-view manager.</summary>
	public class TextViewServices {
		readonly List<TextView> _Views = new List<TextView>();
		DevExpress.ZenmeRix.TextViews.TextViewManager _Manager;
		/// <summary>The host version's text-view manager; none for a core that runs outside the host's VSCore layer.</summary>
		DevExpress.ZenmeRix.TextViews.TextViewManager Manager {
			get {
				if (_Manager == null) {
					try {
						_Manager = DevExpress.SolriNex.VSCore.Manager.TextViewManager;
					}
					catch (InvalidOperationException) {
					}
				}
				return _Manager;
			}
		}
		/// <summary>Called as the core starts: the host version's editor starts making views (its window hooks).</summary>
		internal void Start() {
			if (Manager == null)
				return;
			Manager.Start();
			EventNexus.WindowActivated += ehWindowActivated;
		}
		internal void Stop() {
			EventNexus.WindowActivated -= ehWindowActivated;
			foreach (TextView view in _Views.ToArray())
				Remove(view);
			if (_Manager != null)
				_Manager.Stop();
			_Manager = null;
		}
		/// <summary>
		/// A document's editor window the host brings to the front (also as it opens it) gets its view, made once,
		/// from the host's active view, under each host version: no hook sees its panes made here.
		/// </summary>
		void ehWindowActivated(EnvDTE.Window gotFocus, EnvDTE.Window lostFocus) {
			IVsTextManager textManager = DevExpress.ZenmeRix.Interop.VisualStudioServices.Query<SVsTextManager, IVsTextManager>();
			IVsTextView vsTextView;
			if (gotFocus == null || gotFocus.Document == null || textManager == null || textManager.GetActiveView(0, null, out vsTextView) != 0)
				return;
			TextView view = CreateNewTextView(vsTextView);
			if (view != null)
				view.Activate();
		}
		/// <summary>The active document's active view.</summary>
		public TextView Active { get { return SolriNex.Documents.ActiveTextView; } }
		public TextView[] All { get { return _Views.ToArray(); } }
		/// <summary>The host's view whose window is the handle; null when none is known.</summary>
		public IVsTextView FindByHandle(DevExpress.SolriNex.Win32.HWND handle) {
			TextView view = Find(handle.Handle);
			return view == null ? null : view.VsTextView;
		}
		public TextView Find(IntPtr handle) {
			foreach (TextView view in _Views)
				if (view.Handle == handle)
					return view;
			return null;
		}
		public TextView Find(IVsTextView vsTextView) {
			foreach (TextView view in _Views)
				if (view.VsTextView == vsTextView)
					return view;
			return null;
		}
		/// <summary>Makes the view of a host editor window (once) and makes it its document's active view.</summary>
		public TextView CreateNewTextView(IVsTextView vsTextView) {
			if (vsTextView == null)
				return null;
			TextView view = Find(vsTextView);
			if (view != null)
				return view;
			if (Manager == null)
				return null;
			view = Manager.CreateTextView(vsTextView) as TextView;
			if (view == null)
				return null;
			_Views.Add(view);
			if (view.TextDocument != null)
				view.TextDocument.AddView(view);
			return view;
		}
		/// <summary>Forgets the view of a window that closed and disposes it.</summary>
		public void Remove(TextView view) {
			if (view == null || !_Views.Remove(view))
				return;
			view.Dispose();
		}
	}

	/// <summary>A line and display column (tabs expanded), with a point inside that character's cell as fractions of it.</summary>
	public class DocPoint {
		public DocPoint(int row, int column) : this(row, column, 0, 0) {
		}
		public DocPoint(int row, int column, float percentageOfColumnWidth, float percentageOfRowHeight) {
			Row = row;
			Column = column;
			PercentageOfColumnWidth = percentageOfColumnWidth;
			PercentageOfRowHeight = percentageOfRowHeight;
		}
		public int Row { get; set; }
		public int Column { get; set; }
		public float PercentageOfColumnWidth { get; set; }
		public float PercentageOfRowHeight { get; set; }
	}

	/// <summary>A caret place as the caret events give it.</summary>
	public class CaretPosition {
		public CaretPosition(SourcePoint point) {
			SourcePoint = point;
		}
		public SourcePoint SourcePoint { get; private set; }
		public int Line { get { return SourcePoint.Line; } }
		public int Offset { get { return SourcePoint.Offset; } }
	}

	public partial class TextDocument {
		readonly List<TextView> _Views = new List<TextView>();
		DocumentHistory _History;
		DocumentAdornmentsHost _AdornmentsHost;
		/// <summary>The edits of the document, from which a range found before them is moved past them.</summary>
		public DocumentHistory History {
			get {
				if (_History == null)
					_History = new DocumentHistory();
				return _History;
			}
		}
		TextView _OwnView;
		/// <summary>The document's own view, which no window shows: the active view while no window is known.</summary>
		TextView OwnView {
			get {
				if (_OwnView == null)
					_OwnView = new TextView(this);
				return _OwnView;
			}
		}
		/// <summary>The view of the document's window that was made last; the document's own view while it has none.</summary>
		public TextView ActiveView { get { return _Views.Count > 0 ? _Views[0] : OwnView; } }
		public TextView[] GetTextViews() {
			return GetTextViews(true);
		}
		/// <summary>Records an edit of the document's buffer in its history.</summary>
		internal static void OnBufferEdited(EnvDTE.Document document, SourceRange oldRange, SourceRange newRange) {
			TextDocument textDocument = SolriNex.Documents.Get(document) as TextDocument;
			if (textDocument != null)
				textDocument.History.Add(oldRange, newRange);
		}
		internal void AddView(TextView view) {
			if (!_Views.Contains(view))
				_Views.Insert(0, view);
		}
		internal void RemoveView(TextView view) {
			_Views.Remove(view);
		}
		/// <summary>The views of the document's windows; with none, the document's own view.</summary>
		public TextView[] GetTextViews(bool includeOwnView) {
			if (_Views.Count == 0 && includeOwnView)
				return new TextView[] { OwnView };
			return _Views.ToArray();
		}
		/// <summary>The adornments of the document: its decorators and what they add to its views.</summary>
		public DocumentAdornmentsHost AdornmentsHost {
			get {
				if (_AdornmentsHost == null)
					_AdornmentsHost = new DocumentAdornmentsHost(this);
				return _AdornmentsHost;
			}
		}
		/// <summary>Lets the document's decorators decorate what the view shows now.</summary>
		public void ProcessDecoratorsForView(TextView view) {
			AdornmentsHost.ProcessDecoratorsForView(view);
		}
		/// <summary>Lets the document's decorators decorate its views anew.</summary>
		public void UpdateAdornments() {
			AdornmentsHost.UpdateAdornments();
		}
		/// <summary>The offset (from 1) of a display column (from 1) of a line, where a tab reaches the next tab stop.</summary>
		public int TabColumnToOffset(int line, int column) {
			string text = line >= 1 && line <= LineCount ? GetLine(line) : string.Empty;
			int tabSize = TabSize;
			int current = 1;
			for (int i = 0; i < text.Length; i++) {
				int next = text[i] == '\t' ? ((current - 1) / tabSize + 1) * tabSize + 1 : current + 1;
				if (next > column)
					return i + 1;
				current = next;
			}
			return text.Length + 1 + (column - current);
		}
		/// <summary>The display column (from 1) of an offset (from 1) of a line.</summary>
		public int OffsetToTabColumn(int line, int offset) {
			string text = line >= 1 && line <= LineCount ? GetLine(line) : string.Empty;
			int tabSize = TabSize;
			int column = 1;
			for (int i = 0; i < offset - 1; i++)
				column = i < text.Length && text[i] == '\t' ? ((column - 1) / tabSize + 1) * tabSize + 1 : column + 1;
			return column;
		}
		public int TabSize { get { return _Views.Count > 0 ? _Views[0].TabSize : 4; } }
	}

	/// <summary>
	/// The edits made in a document: each is the range it replaced and the range its text took. A branch takes
	/// the edits made after it, and moves a range found at that time past them.
	/// </summary>
	public class DocumentHistory {
		readonly List<KeyValuePair<SourceRange, SourceRange>> _Edits = new List<KeyValuePair<SourceRange, SourceRange>>();
		public event EventHandler BeforeClear;
		public event EventHandler AfterClear;
		internal int Count { get { return _Edits.Count; } }
		internal void Add(SourceRange oldRange, SourceRange newRange) {
			_Edits.Add(new KeyValuePair<SourceRange, SourceRange>(oldRange, newRange));
		}
		public DocumentHistorySlice Branch() {
			return new DocumentHistorySlice(this, _Edits.Count);
		}
		public void Clear() {
			if (BeforeClear != null)
				BeforeClear(this, EventArgs.Empty);
			_Edits.Clear();
			if (AfterClear != null)
				AfterClear(this, EventArgs.Empty);
		}
		/// <summary>Moves the range past the edits from the index on; a range an edit replaced shrinks to that edit's end.</summary>
		internal SourceRange Transform(SourceRange range, int from) {
			for (int i = from; i < _Edits.Count; i++)
				range = new SourceRange(Transform(range.Start, _Edits[i].Key, _Edits[i].Value), Transform(range.End, _Edits[i].Key, _Edits[i].Value));
			return range;
		}
		static SourcePoint Transform(SourcePoint point, SourceRange oldRange, SourceRange newRange) {
			if (point <= oldRange.Top)
				return point;
			if (point < oldRange.Bottom)
				return newRange.Bottom;
			SourcePoint oldEnd = oldRange.Bottom;
			SourcePoint newEnd = newRange.Bottom;
			if (point.Line == oldEnd.Line)
				return new SourcePoint(newEnd.Line, point.Offset + newEnd.Offset - oldEnd.Offset);
			return new SourcePoint(point.Line + newEnd.Line - oldEnd.Line, point.Offset);
		}
	}
	/// <summary>A branch of a document's history: the edits made since it was taken.</summary>
	public class DocumentHistorySlice {
		readonly DocumentHistory _History;
		readonly int _Start;
		internal DocumentHistorySlice(DocumentHistory history, int start) {
			_History = history;
			_Start = start;
		}
		/// <summary>The range moved past the edits made since the branch; one that lay outside the history stays as it was.</summary>
		public object TransformWithRecover(SourceRange range) {
			if (_Start > _History.Count)
				return range;
			return _History.Transform(range, _Start);
		}
	}
}
