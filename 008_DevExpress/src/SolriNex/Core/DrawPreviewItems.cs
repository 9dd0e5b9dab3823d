/*
 * Defines preview items that mark places in source code: arrows, a brush-stroke highlight, an
 * underline, an insertion symbol and a strikethrough. Each item passes a kind from
 * DrawPreviewItems, a source range and colors to the PreviewItem base. CreatePreviewAdornment then
 * builds the matching text view adornment, converting colors with ToZenmeRixColor. Constructor
 * chains fill in default colors from the preview color constants when the caller omits them. Every
 * CreateGdiPainter here returns null, so these items draw only through their adornments and paint
 * nothing in PreviewPainter's foreground paint handler.
 */
using System;

using DevExpress.SolriNex.Common;

using ZenmeRixColor = DevExpress.Utils.DXColor;
using CoreConstants = DevExpress.ZenmeRix.Constants;

using System.Drawing;
using DevExpress.SolriNex.StructuralParser;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevExpress.ZenmeRix;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.SolriNex.VisionCore;
using DevExpress.SolriNex.Common.Internal;
using DevExpress.ZenmeRix.Controls;
using DevExpress.SolriNex.Diagnostics;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Mark at a single point; fill and outline default to the arrow fill and outline constants.
	/// </summary>
	internal class Arrow180PreviewItem : PreviewItem {
		public Arrow180PreviewItem(SourcePoint point) :
			this(point, CoreConstants.PreviewColors.ArrowFill, CoreConstants.PreviewColors.ArrowOutline) {
		}
		public Arrow180PreviewItem(SourcePoint point, Color color) :
			this(point, color, CoreConstants.PreviewColors.ArrowOutline) {
		}
		/// <summary>
		/// The point is stored as a zero-length range that starts and ends at it, so it fits the
		/// range-based base class and the adornment's Range.
		/// </summary>
		public Arrow180PreviewItem(SourcePoint point, Color color, Color outlineColor)
			: base(DrawPreviewItems.Arrow180, new SourceRange(point, point), color, outlineColor) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new Arrow180 {
				FillColor = ToZenmeRixColor(Color),
				OutlineColor = ToZenmeRixColor(OutlineColor),
				Range = Range,
			};
		}
		/// <summary>
		/// Null tells PreviewPainter's paint handler to skip this item.
		/// </summary>
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Highlights a whole range with one fill color, ChangeCode by default; no outline color is
	/// passed to the base.
	/// </summary>
	internal class BrushStrokeHighlighterPreviewItem : PreviewItem {
		public BrushStrokeHighlighterPreviewItem(SourceRange range) :
			this(range, CoreConstants.PreviewColors.ChangeCode) {
		}
		public BrushStrokeHighlighterPreviewItem(SourceRange range, Color color)
			: base(DrawPreviewItems.BrushStrokeHighlighter, range, color) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new BrushStrokeHighlighter {
				FillColor = ToZenmeRixColor(Color),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Point mark like Arrow180PreviewItem, with the same default arrow colors.
	/// </summary>
	internal class Arrow90PreviewItem : PreviewItem {
		public Arrow90PreviewItem(SourcePoint point)
			: this(point, CoreConstants.PreviewColors.ArrowFill, CoreConstants.PreviewColors.ArrowOutline) {
		}
		public Arrow90PreviewItem(SourcePoint point, Color color)
			: this(point, color, CoreConstants.PreviewColors.ArrowOutline) {
		}
		public Arrow90PreviewItem(SourcePoint point, Color color, Color outlineColor)
			: base(DrawPreviewItems.Arrow90, new SourceRange(point, point), color, outlineColor) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new Arrow90 {
				FillColor = ToZenmeRixColor(Color),
				OutlineColor = ToZenmeRixColor(OutlineColor),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Arrow over a range whose Direction and Mirror are fixed at construction and copied onto each
	/// adornment created.
	/// </summary>
	internal class CurvedCodeArrowPreviewItem : PreviewItem {
		CurvedCodeArrowDirection _Direction;
		bool _Mirror;

		public CurvedCodeArrowPreviewItem(SourceRange range, CurvedCodeArrowDirection direction, bool mirror) :
			this(range, direction, mirror, CoreConstants.PreviewColors.ArrowFill, CoreConstants.PreviewColors.ArrowOutline) {
		}
		public CurvedCodeArrowPreviewItem(SourceRange range, CurvedCodeArrowDirection direction, bool mirror, Color color)  :
		this(range, direction, mirror, color, CoreConstants.PreviewColors.ArrowOutline) {
		}
		public CurvedCodeArrowPreviewItem(SourceRange range, CurvedCodeArrowDirection direction, bool mirror, Color color, Color outlineColor)
			: base(DrawPreviewItems.CurvedCodeArrow, range, color, outlineColor) {
			_Direction = direction;
			_Mirror = mirror;
		}
		/// <summary>
		/// Each call builds a new adornment object carrying the item's current colors, range,
		/// direction and mirror flag.
		/// </summary>
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new CurvedCodeArrow {
				FillColor = ToZenmeRixColor(Color),
				OutlineColor = ToZenmeRixColor(OutlineColor),
				Range = Range,
				Direction = Direction,
				Mirror = Mirror,
			};
		}
		public CurvedCodeArrowDirection Direction { get { return _Direction; } }
		public bool Mirror { get { return _Mirror; } }
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Point mark whose colors default to the reverse-arrow fill and outline constants.
	/// </summary>
	internal class ReverseArrowsPreviewItem : PreviewItem {
		public ReverseArrowsPreviewItem(SourcePoint point) :
			this(point, CoreConstants.PreviewColors.ReverseArrowsFill, CoreConstants.PreviewColors.ReverseArrowsOutline) {
		}
		public ReverseArrowsPreviewItem(SourcePoint point, Color color) :
			this(point, color, CoreConstants.PreviewColors.ReverseArrowsOutline) {
		}
		public ReverseArrowsPreviewItem(SourcePoint point, Color color, Color outlineColor)
			: base(DrawPreviewItems.ReverseArrows, new SourceRange(point, point), color, outlineColor) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new ReverseArrows {
				FillColor = ToZenmeRixColor(Color),
				OutlineColor = ToZenmeRixColor(OutlineColor),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Underlines a range with one color, the Underline constant by default.
	/// </summary>
	internal class UnderlinePreviewItem : PreviewItem {
		public UnderlinePreviewItem(SourceRange range) :
			this(range, CoreConstants.PreviewColors.Underline) {
		}
		public UnderlinePreviewItem(SourceRange range, Color color)
			: base(DrawPreviewItems.Underline, range, color) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new Underline {
				FillColor = ToZenmeRixColor(Color),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Point mark that PreviewPainter places at the start of a change that inserts new text.
	/// </summary>
	internal class InsertSymbolPreviewItem : PreviewItem {
		public InsertSymbolPreviewItem(SourcePoint point) :
			this(point, CoreConstants.PreviewColors.InsertSymbol) {
		}
		public InsertSymbolPreviewItem(SourcePoint point, Color color)
			: base(DrawPreviewItems.InsertSymbol, new SourceRange(point, point), color) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new InsertSymbol {
				FillColor = ToZenmeRixColor(Color),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
	/// <summary>
	/// Strikes through a range; PreviewPainter uses it for every range a change replaces.
	/// </summary>
	internal class StrikethroughPreviewItem : PreviewItem {
		public StrikethroughPreviewItem(SourceRange range) :
			this(range, CoreConstants.PreviewColors.StrikeThrough) {
		}
		public StrikethroughPreviewItem(SourceRange range, Color color)
			: base(DrawPreviewItems.StrikeThrough, range, color) {
		}
		public override ITextViewAdornment CreatePreviewAdornment() {
			return new StrikeThrough {
				FillColor = ToZenmeRixColor(Color),
				Range = Range,
			};
		}
		internal override GdiPathPainter CreateGdiPainter(TextView textView) {
			return null;
		}
	}
}
