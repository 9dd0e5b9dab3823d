/*
 * Converts between Visual Studio editor coordinates (zero-based line numbers and absolute
 * character positions in an ITextSnapshot) and the parser's SourcePoint and SourceRange, which
 * hold one-based line and offset values. Private helpers shift indexes by one and resolve a
 * one-based line to a snapshot line, reporting null or false when the snapshot is missing or the
 * line is out of range. Public methods build on these in two directions: GetSourcePoint and
 * GetSourceRange read editor positions into source coordinates, while GetPosition,
 * GetSnapshotPoint, GetVirtualSnapshotSpan and GetSnapshotSpan map source coordinates back into a
 * snapshot. The class keeps no state, so calls may come in any order.
 */
using System;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.VisualStudio.Text;
using Microsoft.VisualStudio.Text.Formatting;

namespace DevExpress.ZenmeRix.Wpf
{
     public static class SourceRangeConverter
     {
          #region Indexes

          private static int ZeroBasedToOneBased(int value)
          {
               return value + 1;
          }

          /// <summary>
          /// Shifts line and offset together, so a pair stays consistent.
          /// </summary>
          private static void ZeroBasedToOneBased(ref int line, ref int offset)
          {
               line = ZeroBasedToOneBased(line);
               offset = ZeroBasedToOneBased(offset);
          }

          private static int OneBasedToZeroBased(int value)
          {
               return value - 1;
          }

          private static void OneBasedToZeroBased(ref int line, ref int offset)
          {
               line = OneBasedToZeroBased(line);
               offset = OneBasedToZeroBased(offset);
          }

          #endregion

          #region Helper functions

          #region Line and offset

          private static int GetOffset(ITextSnapshotLine snapshotLine, int position)
          {
               // The zero-based column is the distance from the line start; for example, a line
               // starting at 120 and position 125 give 5, returned as offset 6.
               int offsetInTermsOfZero = position - snapshotLine.Start.Position;
               return ZeroBasedToOneBased(offsetInTermsOfZero);
          }

          private static int GetOffset(ITextSnapshotLine line, SnapshotPoint point)
          {
               return GetOffset(line, point.Position);
          }

          #endregion

          #region Snapshot line

          private static ITextSnapshotLine GetSnapshotLine(ITextSnapshot snapshot, int line)
          {
               if (line < 1)
                    return null;

               // cheapest checkings
               if (snapshot == null)
                    return null;

               int lineInTermsOfZero = OneBasedToZeroBased(line);
               if (lineInTermsOfZero >= snapshot.LineCount)
                    return null;

               return snapshot.GetLineFromLineNumber(lineInTermsOfZero);
          }

          #endregion

          #region Position

          private static int GetPosition(ITextSnapshotLine snapshotLine, int offset)
          {
               // Offset 1 is the line start, and offset n lies n-1 characters after it.
               return snapshotLine.Start.Position + OneBasedToZeroBased(offset);
          }

          #endregion

          #region Source point

          /// <summary>
          /// Takes an absolute position but produces a line-relative offset, so the position must
          /// lie on snapshotLine.
          /// </summary>
          private static SourcePoint GetSourcePoint(ITextSnapshotLine snapshotLine, int position)
          {
               int line = GetLineNumber(snapshotLine);
               int offset = GetOffset(snapshotLine, position);

               return new SourcePoint(line, offset);
          }

          /// <summary>
          /// Builds a VirtualSnapshotPoint from the line and a character index, so an offset past
          /// the line end is kept as virtual spaces instead of being lost; on failure, result stays
          /// default.
          /// </summary>
          private static bool GetVirtualSnapshotPoint(ITextSnapshot snapshot, SourcePoint point, out VirtualSnapshotPoint result)
          {
               result = new VirtualSnapshotPoint();

               // cheapest checkings
               if (snapshot == null || point.IsEmpty || point.Line < 1 || point.Offset < 1)
                    return false;

               ITextSnapshotLine line = GetSnapshotLine(snapshot, point.Line);
               if (line == null)
                    return false;

               result = new VirtualSnapshotPoint(line, OneBasedToZeroBased(point.Offset));
               return true;
          }

          /// <summary>
          /// Fails as soon as either endpoint cannot be resolved, so a partly valid range gives no
          /// span.
          /// </summary>
          private static bool GetVirtualSnapshotSpan(ITextSnapshot snapshot, SourceRange range, out VirtualSnapshotSpan result)
          {
               result = new VirtualSnapshotSpan();

               // cheapest checkings
               if (snapshot == null || range.IsEmpty)
                    return false;

               VirtualSnapshotPoint startPoint;
               if (!GetVirtualSnapshotPoint(snapshot, range.Start, out startPoint))
                    return false;

               VirtualSnapshotPoint endPoint;
               if (!GetVirtualSnapshotPoint(snapshot, range.End, out endPoint))
                    return false;

               result = new VirtualSnapshotSpan(startPoint, endPoint);
               return true;
          }

          #endregion

          #endregion

          #region Public methods

          #region Source line and position

          /// <summary>
          /// The editor numbers lines from zero, so the first line reports 1.
          /// </summary>
          public static int GetLineNumber(ITextSnapshotLine snapshotLine)
          {
               return ZeroBasedToOneBased(snapshotLine.LineNumber);
          }

          public static int GetLineNumber(IWpfTextViewLine line)
          {
               // Finds the line number from the view line's start position in its snapshot.
               int lineInTermsOfZero = line.Snapshot.GetLineNumberFromPosition(line.Start.Position);
               return ZeroBasedToOneBased(lineInTermsOfZero);
          }

          #region SourcePoint

          /// <summary>
          /// A null snapshot yields SourcePoint.Empty instead of throwing.
          /// </summary>
          public static SourcePoint GetSourcePoint(ITextSnapshot snapshot, int position)
          {
               if (snapshot == null)
                    return SourcePoint.Empty;

               ITextSnapshotLine line = snapshot.GetLineFromPosition(position);
               return GetSourcePoint(line, position);
          }

          public static SourcePoint GetSourcePoint(SnapshotPoint snapshotPoint)
          {
                return GetSourcePoint(snapshotPoint.Snapshot, snapshotPoint.Position);
          }

          public static SourcePoint GetSourcePoint(VirtualSnapshotPoint snapshotPoint)
          {
               SnapshotPoint point = snapshotPoint.Position;

               ITextSnapshot snapshot = point.Snapshot;
               if (snapshot == null)
                    return SourcePoint.Empty;

               ITextSnapshotLine line = snapshot.GetLineFromPosition(point.Position);
               // Virtual spaces are added to the position, so a caret past the line end keeps its
               // column; for a 4-character line starting at S with 3 virtual spaces, the position
               // is S+7, which gives offset 8.
               return GetSourcePoint(line, point.Position + snapshotPoint.VirtualSpaces);
          }

          #endregion

          #region SourceRange

          public static SourceRange GetSourceRange(VirtualSnapshotSpan snapshotSpan)
          {
               SourcePoint sourceStartPoint = GetSourcePoint(snapshotSpan.Start);
               SourcePoint sourceEndPoint = GetSourcePoint(snapshotSpan.End);

               return new SourceRange(sourceStartPoint, sourceEndPoint);
          }

          public static SourceRange GetSourceRange(SnapshotSpan snapshotSpan)
          {
               return GetSourceRange(snapshotSpan.Snapshot, snapshotSpan.Span);
          }

          /// <summary>
          /// Span.End is exclusive, so the end point is the character just after the span.
          /// </summary>
          public static SourceRange GetSourceRange(ITextSnapshot snapshot, Span span)
          {
               SourcePoint sourceStartPoint = GetSourcePoint(snapshot, span.Start);
               SourcePoint sourceEndPoint = GetSourcePoint(snapshot, span.End);

               return new SourceRange(sourceStartPoint, sourceEndPoint);
          }

          /// <summary>
          /// Resolves the tracking span against the buffer's current snapshot, so the range
          /// reflects the latest text; a null span, buffer or snapshot yields SourceRange.Empty.
          /// </summary>
          public static SourceRange GetSourceRange(ITrackingSpan trackingSpan)
          {
               if (trackingSpan == null)
                    return SourceRange.Empty;

               ITextBuffer textBuffer = trackingSpan.TextBuffer;
               if (textBuffer == null)
                    return SourceRange.Empty;

               ITextSnapshot snapshot = textBuffer.CurrentSnapshot;
               if (snapshot == null)
                    return SourceRange.Empty;

               Span span = trackingSpan.GetSpan(snapshot);
               return GetSourceRange(snapshot, span);
          }

          #endregion

          #endregion

          #region Snapshot

          /// <summary>
          /// Returns -1 for an empty point, a null snapshot or a line outside the snapshot, so
          /// callers must check for a negative result.
          /// </summary>
          public static int GetPosition(ITextSnapshot snapshot, SourcePoint point)
          {
               if (point.IsEmpty)
                    return -1;

               ITextSnapshotLine snapshotLine = GetSnapshotLine(snapshot, point.Line);
               if (snapshotLine == null)
                    return -1;

               return GetPosition(snapshotLine, point.Offset);
          }

          public static SnapshotPoint GetSnapshotPoint(ITextSnapshot snapshot, SourcePoint point)
          {
               // An empty point maps to a default point with no snapshot instead of throwing for
               // a missing point. Note that GetPosition returns -1 for lines outside the snapshot
               // too, which maps the same way.
               if (point.IsEmpty)
                    return default(SnapshotPoint);

               int posision = GetPosition(snapshot, point);
               if (posision < 0)
                    return default(SnapshotPoint);
               return new SnapshotPoint(snapshot, posision);
          }

          public static VirtualSnapshotSpan? GetVirtualSnapshotSpan(ITextSnapshot snapshot, SourceRange range)
          {
               range = range.LogicalRange;

               VirtualSnapshotSpan result;
               if (GetVirtualSnapshotSpan(snapshot, range, out result))
                    return result;

               return null;
          }

          /// <summary>
          /// Tries the exact mapping first, where SnapshotSpan drops any virtual spaces; if that
          /// fails, it falls back to a clamped span.
          /// </summary>
          public static SnapshotSpan GetSnapshotSpan(ITextSnapshot snapshot, SourceRange range)
          {
               range = range.LogicalRange;

               VirtualSnapshotSpan virtualSnapshotSpan;
               if (GetVirtualSnapshotSpan(snapshot, range, out virtualSnapshotSpan))
                    return virtualSnapshotSpan.SnapshotSpan;

               // If the start cannot be placed, the result is an empty span at the document start.
               int start = GetPosition(snapshot, range.Start);
               if (start < 0)
                    return new SnapshotSpan(snapshot, new Span(0, 0));

               // When the end line lies beyond the snapshot, the end falls back to the last
               // character.
               int end = snapshot.Length - 1;

               int lineInTermsOfZero = OneBasedToZeroBased(range.End.Line);
               if (lineInTermsOfZero < snapshot.LineCount)
                    end = GetPosition(snapshot, range.End);
               // These clamps keep end inside the text and never before start; for example, with
               // length 50, start 10 and an end line past the last line, the span runs from 10 to
               // 49.
               if (end >= snapshot.Length)
                    end = snapshot.Length - 1;
               if (end < 0)
                    end = 0;
               if (end < start)
                    end = start;

               return new SnapshotSpan(snapshot, Span.FromBounds(start, end));
          }
          #endregion

          public static bool ContainsLine(SourceRange range, int lineNumber)
          {
               // Compares only line numbers, inclusive at both ends; offsets are ignored.
               return lineNumber >= range.Start.Line && lineNumber <= range.End.Line;
          }

          #endregion
     }
}
