// Missing own part: the review's editor adornments: the frame over text that was already changed, its GDI
// strike-through, the arrow from the replacement hint to the range on views that do not paint with GDI, and the
// animated adornment base; the payloads of the target picker's and selectors' events.
using System;
using System.Drawing;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using PlatformPoint = DevExpress.ZenmeRix.Platform.Drawing.Point;

namespace DevExpress.SolriNex.PlugInCore {
	/// <summary>A frame over the range of text that was changed already.</summary>
	public class OldTextForDisplay : TextViewRangeAdornment {
		public Color FrameColor { get; set; } = Color.DodgerBlue;
		public Color FillColor { get; set; } = Color.FromArgb(80, Color.AliceBlue);
		public override void Paint(Graphics graphics) {
			if (TextView == null || Range.IsEmpty)
				return;
			Rectangle bounds = SolriNex.Core.SolriNex.Graphics.GetRectangleFromMaxRange(TextView, Range);
			using (Brush brush = new SolidBrush(FillColor))
				graphics.FillRectangle(brush, bounds);
			using (Pen pen = new Pen(FrameColor))
				graphics.DrawRectangle(pen, bounds);
		}
	}
	/// <summary>A line through a range's text, painted with the brush given on a GDI view.</summary>
	public class GdiStrikeThrough : IDisposable {
		public void Paint(Graphics graphics, TextView view, SourceRange range, Brush brush) {
			if (graphics == null || view == null || range.IsEmpty)
				return;
			range = range.LogicalRange;
			int thickness = Math.Max(view.LineHeight / 8, 1);
			for (int line = range.Start.Line; line <= range.End.Line; line++) {
				int startOffset = line == range.Start.Line ? range.Start.Offset : 1;
				int endOffset = line == range.End.Line ? range.End.Offset : view.LengthOfLine(line) + 1;
				Point start = view.GetPoint(new SourcePoint(line, startOffset));
				Point end = view.GetPoint(new SourcePoint(line, endOffset));
				graphics.FillRectangle(brush, start.X, start.Y + (view.LineHeight - thickness) / 2, end.X - start.X, thickness);
			}
		}
		public void Dispose() {
		}
	}
	/// <summary>The arrow from the replacement hint to the range it replaces, as an adornment of the view.</summary>
	public class ChangeSelectorArrowAdornment {
		public ChangeSelectorArrowAdornment(TextView view, PlatformPoint start, PlatformPoint end) {
			TextView = view;
			Start = start;
			End = end;
		}
		public TextView TextView { get; private set; }
		public PlatformPoint Start { get; private set; }
		public PlatformPoint End { get; private set; }
	}
}

namespace DevExpress.SolriNex.PlugInCore.Adornments {
	/// <summary>An adornment of a view that is drawn frame by frame until it says it is done.</summary>
	public abstract class AnimatedAdornment : IAnimatedAdornment {
		protected AnimatedAdornment(TextView view) {
			TextView = view;
		}
		public TextView TextView { get; private set; }
		/// <summary>Draws the next frame; false once the animation is over.</summary>
		public abstract bool RedrawFrame();
	}
}

namespace DevExpress.SolriNex.PlugInCore {
	/// <summary>Where the target picker stands: the point in the file and whether the code goes before or after it.</summary>
	public class TargetPickerLocation {
		public TargetPickerLocation(SourcePoint point, PickerPosition position) {
			Point = point;
			Position = position;
		}
		public SourcePoint Point { get; private set; }
		public PickerPosition Position { get; private set; }
	}
	public class TargetSelectedEventArgs : EventArgs {
		public TargetSelectedEventArgs(TargetPickerLocation location) {
			Location = location;
		}
		public TargetPickerLocation Location { get; private set; }
		public bool Cancel { get; set; }
	}
	public class SelectorMovedEventArgs : EventArgs {
		public SelectorMovedEventArgs(MoveDirection direction, SourceRange range) {
			Direction = direction;
			Range = range;
		}
		public MoveDirection Direction { get; private set; }
		public SourceRange Range { get; private set; }
	}
	public class IterateElementEventArgs : EventArgs {
		public IterateElementEventArgs(LanguageElement element) {
			Element = element;
		}
		public LanguageElement Element { get; private set; }
		public bool Skip { get; set; }
	}
	public class HideHintArgs : EventArgs {
		public HideHintArgs(object hint) {
			Hint = hint;
		}
		public object Hint { get; private set; }
		public bool Cancel { get; set; }
	}
}

namespace DevExpress.ZenmeRix.Adornments { class NamespacePlaceholder { } }
