// The text view of the classic editor (VS 2005/2008): the view of an editor window painted through GDI, its
// painter (the paint layers and the paint events), the start of the window hooks, and the editor's collapsed
// regions.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Gdi.Margins;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	/// <summary>A view of the classic editor: painted through GDI, with its layers drawn over what the editor paints.</summary>
	public class GdiTextView : TextView, IGdiTextView, IOverlayTextProvider {
		static PaintingEventsSettings _PaintingSettings;
		readonly GdiTextViewPainter _Painter;
		GdiVSSmartTagMonitor _SmartTagMonitor;

		public GdiTextView(IVsTextView view) : base(view) {
			_Painter = new GdiTextViewPainter(this);
		}
		/// <summary>Starts the window hooks of the classic editor, its adornments' and margins' engines and the GDI drawing back-end.</summary>
		public static void StartTextViewSubclasser() {
			PlatformEngine.Initialize(typeof(GdiDrawingSurfaceContext).Assembly);
			_PaintingSettings = new PaintingEventsSettings();
			_PaintingSettings.LoadSettings();
			WindowSubClassManager.Start();
			DevExpress.SolriNex.Core.SolriNex.Margins.Engine = new GdiMarginsEngine();
		}
		public static void StopTextViewSubclasser() {
			DevExpress.SolriNex.Core.SolriNex.Margins.Engine = null;
			WindowSubClassManager.Stop();
		}
		/// <summary>Which paint events the views raise; all of them until the hooks start.</summary>
		internal static PaintingEventsSettings PaintingSettings {
			get {
				if (_PaintingSettings == null) {
					_PaintingSettings = new PaintingEventsSettings();
					_PaintingSettings.ResetToDefaults();
				}
				return _PaintingSettings;
			}
		}
		internal GdiTextViewPainter Painter { get { return _Painter; } }
		/// <summary>Follows where the editor draws its smart tag, for overlays that keep off it.</summary>
		public VSSmartTagMonitor SmartTagMonitor {
			get {
				if (_SmartTagMonitor == null)
					_SmartTagMonitor = new GdiVSSmartTagMonitor(this);
				return _SmartTagMonitor;
			}
		}
		/// <summary>The graphics of the paint under way; out of a paint, the window's.</summary>
		public Graphics Graphics {
			get {
				if (_Painter.PaintGraphics != null)
					return _Painter.PaintGraphics;
				return Handle == IntPtr.Zero ? null : Graphics.FromHwnd(Handle);
			}
		}
		public void Invalidate(Rectangle rectangle) {
			if (Handle != IntPtr.Zero && !rectangle.IsEmpty)
				NativeMethods.InvalidateRect(new HWND(Handle), new RECT(rectangle.Left, rectangle.Top, rectangle.Right, rectangle.Bottom), false);
		}
		public void Invalidate(SourceRange range) {
			Invalidate(GetRectangleFromRange(range));
		}
		/// <summary>From the range's start to its end, as high as its lines (the whole width for a range over several lines).</summary>
		public Rectangle GetRectangleFromRange(SourceRange range) {
			if (range.IsEmpty)
				return Rectangle.Empty;
			range = range.LogicalRange;
			Point start = GetPoint(range.Start.Line, range.Start.Offset);
			Point end = GetPoint(range.End.Line, range.End.Offset);
			int height = (range.End.Line - range.Start.Line + 1) * LineHeight;
			if (range.Start.Line != range.End.Line)
				return new Rectangle(0, start.Y, Math.Max(Width, end.X), height);
			return new Rectangle(Math.Min(start.X, end.X), start.Y, Math.Abs(end.X - start.X), height);
		}
		/// <summary>Writes text over the editor's at a line and offset, in the editor's font.</summary>
		public void OverlayText(string text, int lineNumber, int offset, DevExpress.ZenmeRix.Platform.Drawing.Color textColor, bool bold) {
			Graphics graphics = Graphics;
			if (graphics == null || string.IsNullOrEmpty(text))
				return;
			Point location = GetPoint(lineNumber, offset);
			using (Font font = DevExpress.SolriNex.Core.SolriNex.VSSettings.Font)
			using (Font drawn = bold ? new Font(font, FontStyle.Bold) : new Font(font, FontStyle.Regular))
				TextRenderer.DrawText(graphics, text, drawn, location, System.Drawing.Color.FromArgb(textColor.A, textColor.R, textColor.G, textColor.B), TextFormatFlags.NoPadding);
		}
		protected override void Dispose(bool disposing) {
			if (disposing) {
				_Painter.Close();
				if (_SmartTagMonitor != null)
					_SmartTagMonitor.Stop();
			}
			base.Dispose(disposing);
		}
	}

	/// <summary>
	/// Paints a view's layers after the editor painted its text: the background layer, the editor's paint events,
	/// the editor and outlining layers, the foreground layer and what was added to the view to be painted, the margins.
	/// </summary>
	internal class GdiTextViewPainter {
		readonly GdiTextView _View;
		readonly GdiLayerManager _LayerManager = new GdiLayerManager();
		Control _Window;
		public GdiTextViewPainter(GdiTextView view) {
			_View = view;
			_LayerManager.RegisterLayer(new GdiBackgroundLayer(view));
			_LayerManager.RegisterLayer(new GdiEditorLayer(view));
			_LayerManager.RegisterLayer(new GdiEditorOutlining(view));
			_LayerManager.RegisterLayer(new GdiForegroundLayer(view));
			_LayerManager.RegisterLayer(new GdiRightBottomCornerLayer(view));
			_Window = view.Handle == IntPtr.Zero ? null : Control.FromHandle(view.Handle);
			if (_Window != null)
				_Window.Paint += ehWindowPaint;
		}
		public GdiLayerManager LayerManager { get { return _LayerManager; } }
		public Graphics PaintGraphics { get; private set; }
		void ehWindowPaint(object sender, PaintEventArgs e) {
			Paint(e.Graphics, e.ClipRectangle);
		}
		public void Paint(Graphics graphics, Rectangle paintRect) {
			if (_View.IsDisposed)
				return;
			PaintingEventsSettings settings = GdiTextView.PaintingSettings;
			PaintGraphics = graphics;
			try {
				EditorPaintEventArgs ea = new EditorPaintEventArgs(_View, graphics, paintRect);
				_LayerManager.Render("CR_EditorBackground", ea);
				if (settings.EnableEditorPaint && settings.EnableEditorPaintBackground)
					EventNexus.OnEditorPaintBackground(ea);
				if (settings.EnableEditorPaint)
					EventNexus.OnEditorPaint(ea);
				_LayerManager.Render("CR_Editor", ea);
				_LayerManager.Render("CR_Outlining", ea);
				_LayerManager.Render("CR_EditorForeground", ea);
				foreach (object adornment in _View.Adornments) {
					TextViewRangeAdornment rangeAdornment = adornment as TextViewRangeAdornment;
					if (rangeAdornment != null)
						rangeAdornment.Paint(graphics);
				}
				if (settings.EnableEditorPaint && settings.EnableEditorPaintForeground)
					EventNexus.OnEditorPaintForeground(ea);
				foreach (GdiLayerBase layer in _LayerManager.Layers)
					if (layer is GdiMarginLayer)
						layer.Render(ea);
			}
			finally {
				PaintGraphics = null;
			}
		}
		public void Close() {
			if (_Window != null)
				_Window.Paint -= ehWindowPaint;
			_Window = null;
			_LayerManager.Close();
		}
	}

	/// <summary>The regions the editor shows collapsed, as its collapse and expand events tell them, for each document.</summary>
	internal class VSIPCollapsibleRegionsProvider : ICollapsibleRegionsProvider {
		readonly Dictionary<TextDocument, List<SourceRange>> _Collapsed = new Dictionary<TextDocument, List<SourceRange>>();
		public VSIPCollapsibleRegionsProvider() {
			EventNexus.RegionsCollapsed += ehRegionsCollapsed;
			EventNexus.RegionsExpanded += ehRegionsExpanded;
		}
		List<SourceRange> GetRanges(TextDocument document) {
			List<SourceRange> ranges;
			if (!_Collapsed.TryGetValue(document, out ranges))
				_Collapsed[document] = ranges = new List<SourceRange>();
			return ranges;
		}
		void ehRegionsCollapsed(RegionsCollapsedEventArgs ea) {
			TextDocument document = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
			if (document == null)
				return;
			List<SourceRange> ranges = GetRanges(document);
			foreach (SourceRange range in ea.Ranges)
				if (!ranges.Contains(range))
					ranges.Add(range);
		}
		void ehRegionsExpanded(RegionsExpandedEventArgs ea) {
			TextDocument document = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
			if (document == null)
				return;
			List<SourceRange> ranges = GetRanges(document);
			foreach (SourceRange range in ea.Ranges)
				ranges.Remove(range);
		}
		public IEnumerable<SourceRange> GetCollapsedRanges(TextView view) {
			if (view == null || view.TextDocument == null)
				return new SourceRange[0];
			return GetRanges(view.TextDocument).ToArray();
		}
	}
}
