/*
 * Checks that SourceRangeConverter maps one-based SourcePoint and SourceRange values to zero-based
 * positions and spans of a four-line TextSnapshot, and back again. The cases cover virtual spaces,
 * reversed ranges and ranges past the text. The last test checks WpfDrawingHelper's point
 * conversions.
 */
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Wpf;
using DevExpress.ZenmeRix.Wpf.TextViews;
using Microsoft.VisualStudio.Text;
using Xunit;

public class SourceRangeConverterTests {
	// Lines "abc", "defgh", "", "xy" start at positions 0, 4, 10, 11.
	static readonly TextSnapshot Snapshot = new TextSnapshot("abc\ndefgh\n\nxy");

	[Fact]
	public void OneBasedSourcePointsAndEditorPositionsMapBothWays() {
		Assert.Equal(new SourcePoint(2, 3), SourceRangeConverter.GetSourcePoint(Snapshot, 6));
		Assert.Equal(new SourcePoint(4, 1), SourceRangeConverter.GetSourcePoint(new SnapshotPoint(Snapshot, 11)));
		Assert.Equal(6, SourceRangeConverter.GetPosition(Snapshot, new SourcePoint(2, 3)));
		Assert.Equal(6, SourceRangeConverter.GetSnapshotPoint(Snapshot, new SourcePoint(2, 3)).Position);
		Assert.Equal(-1, SourceRangeConverter.GetPosition(Snapshot, new SourcePoint(5, 1)));
		Assert.Equal(-1, SourceRangeConverter.GetPosition(Snapshot, SourcePoint.Empty));
		// A caret two virtual spaces past the end of "abc" stands at column 6.
		ITextSnapshotLine first = Snapshot.GetLineFromLineNumber(0);
		// Column 5 on "abc" is 3 real characters plus 2 virtual spaces, and one-based it is column
		// 6.
		Assert.Equal(new SourcePoint(1, 6), SourceRangeConverter.GetSourcePoint(new VirtualSnapshotPoint(first, 5)));
		Assert.Equal(1, SourceRangeConverter.GetLineNumber(first));
	}

	[Fact]
	public void RangesBecomeSpansAndBack() {
		SourceRange range = new SourceRange(new SourcePoint(2, 1), new SourcePoint(4, 2));
		// (2,1) maps to 4, and (4,2) maps to 11 + 1 = 12.
		Assert.Equal(Span.FromBounds(4, 12), SourceRangeConverter.GetSnapshotSpan(Snapshot, range).Span);
		// A range given end first is taken in its logical order.
		Assert.Equal(Span.FromBounds(4, 12), SourceRangeConverter.GetSnapshotSpan(Snapshot, new SourceRange(range.End, range.Start)).Span);
		Assert.Equal(range, SourceRangeConverter.GetSourceRange(new SnapshotSpan(Snapshot, Span.FromBounds(4, 12))));
		VirtualSnapshotSpan? virtualSpan = SourceRangeConverter.GetVirtualSnapshotSpan(Snapshot, new SourceRange(new SourcePoint(1, 2), new SourcePoint(1, 7)));
		// Column 7 on the three-character first line is offset 6, which is 3 spaces past the
		// line's end.
		Assert.Equal(3, virtualSpan.Value.End.VirtualSpaces);
		Assert.Equal(new SourceRange(new SourcePoint(1, 2), new SourcePoint(1, 7)), SourceRangeConverter.GetSourceRange(virtualSpan.Value));
		// A virtual span whose end lies past the text is null, where GetSnapshotSpan would cut the
		// range.
		Assert.Null(SourceRangeConverter.GetVirtualSnapshotSpan(Snapshot, new SourceRange(new SourcePoint(2, 1), new SourcePoint(9, 1))));
		Assert.True(SourceRangeConverter.ContainsLine(range, 4));
		Assert.False(SourceRangeConverter.ContainsLine(range, 1));
	}

	[Fact]
	public void ARangeEndingPastTheTextIsCutAtItsLastCharacter() {
		SourceRange range = new SourceRange(new SourcePoint(2, 2), new SourcePoint(9, 1));
		// The start (2,2) maps to 5, and the end past the text becomes 12 in this 13-character
		// text.
		Assert.Equal(Span.FromBounds(5, 12), SourceRangeConverter.GetSnapshotSpan(Snapshot, range).Span);
		// When both ends lie past the text, the result is an empty span at 0.
		Assert.Equal(new Span(0, 0), SourceRangeConverter.GetSnapshotSpan(Snapshot, new SourceRange(new SourcePoint(7, 1), new SourcePoint(9, 1))).Span);
	}

	[Fact]
	public void ARangeFromTheEndOfTheTextPastItAndAPointPastTheLastLineDoNotThrow() {
		SourceRange range = new SourceRange(new SourcePoint(4, 3), new SourcePoint(9, 1));
		// (4,3) is 11 + 2 = 13, the end of the text, so the span is empty at 13.
		Assert.Equal(new Span(13, 0), SourceRangeConverter.GetSnapshotSpan(Snapshot, range).Span);
		// A point past the last line comes back as a default SnapshotPoint with no snapshot.
		Assert.Null(SourceRangeConverter.GetSnapshotPoint(Snapshot, new SourcePoint(5, 1)).Snapshot);
	}

	[Fact]
	public void GdiPointsRoundOutwardAndWpfPointsSitOnPixelCentres() {
		// 2.3 goes to 3 and -2.3 to -3, away from zero. 2.0 stays 2, and 0.005 gives 0.
		Assert.Equal(new System.Drawing.Point(3, -3), WpfDrawingHelper.ToGdiPoint(new System.Windows.Point(2.3, -2.3)));
		Assert.Equal(new System.Drawing.Point(2, 0), WpfDrawingHelper.ToGdiPoint(new System.Windows.Point(2.0, 0.005)));
		// Each integer coordinate gains 0.5.
		Assert.Equal(new System.Windows.Point(2.5, 3.5), WpfDrawingHelper.ToWpfPoint(new System.Drawing.Point(2, 3)));
	}
}
