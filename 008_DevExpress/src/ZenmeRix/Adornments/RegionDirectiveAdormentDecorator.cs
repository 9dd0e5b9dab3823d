/*
 * Decorates only #region directives, walking from the file's region root node over every node in
 * the line range rather than only the visible ones. When the caret moves onto or off a region's
 * start or end directive line, or a linked identifier at one is disposed, that region's adornment
 * is rebuilt. It works through the base class's element-to-adornment map, exposed as
 * DecoratedElements.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Adornments {
  public class RegionDirectiveAdormentDecorator : LanguageElementAdornmentDecorator {

    public RegionDirectiveAdormentDecorator(DocumentAdornmentsHost host)
      : base(host) {
    }

    /// <summary>
    /// On the end line, the caret qualifies only past the start of the end token; for example,
    /// EndOffset 30 with EndTokenLength 10 accepts offsets 21 and above.
    /// </summary>
    bool IsInRegionEnd(RegionDirective region, CaretPosition pos) {
      return region != null && region.EndLine == pos.Line && pos.Offset > region.EndOffset - region.EndTokenLength;
    }

    /// <summary>
    /// Returns the region at caret only when the caret sits on its start line after StartOffset, or
    /// inside its end token on the end line; otherwise it returns null.
    /// </summary>
    RegionDirective GetRegion(SourcePoint caret) {
      RegionDirective region = DevExpress.SolriNex.Core.SolriNex.Source.GetRegionAt(caret);
      if (region != null) {
        if (region.StartLine == caret.Line && caret.Offset > region.StartOffset)
          return region;
        if (region.EndLine == caret.Line && caret.Offset > region.EndOffset - region.EndTokenLength)
          return region;
      }
      return null;
    }

    /// <summary>
    /// Rebuilds only regions already decorated with a non-null set. Removing the old set from the
    /// host and the map comes first, so the later Add meets no duplicate key. If the new decoration
    /// is null, the region leaves the map and the next visible pass will decorate it again.
    /// </summary>
    void UpdateRegionAdornment(TextDocument document, RegionDirective region) {
      if (document == null || region == null)
        return;
      Dictionary<LanguageElement, AdornmentSet> decoratedElements = DecoratedElements;
      if (decoratedElements == null || !decoratedElements.ContainsKey(region))
        return;
      AdornmentSet currentAdornments = decoratedElements[region];
      if (currentAdornments != null) {
        Host.RemoveAdornments(currentAdornments);
        decoratedElements.Remove(region);
        currentAdornments = DecorateElement(document, region);
        if (currentAdornments != null) {
          SetOwner(currentAdornments);
          decoratedElements.Add(region, currentAdornments);
          Host.AddAdornments(currentAdornments);
        }
      }
    }

    protected override void SetUp() {
      base.SetUp();
      EventNexus.CaretMoved += ehCaretMoved;
      EventNexus.LinkedIdentifierDispose += EventNexus_LinkedIdentifierDispose;
    }
    protected override void TearDown() {
      base.TearDown();
      EventNexus.CaretMoved -= ehCaretMoved;
      EventNexus.LinkedIdentifierDispose -= EventNexus_LinkedIdentifierDispose;
    }
    protected override LanguageElement GetRootNodeForDecoration(TextDocument document) {
      if (document == null)
        return null;
      SourceFile fileNode = document.FileNodeWithoutParse as SourceFile;
      if (fileNode == null)
        return null;
      return fileNode.RegionRootNode;
    }
    protected override bool IsAppropriate(LanguageElement element) {
      return base.IsAppropriate(element) && element is RegionDirective;
    }
    /// <summary>
    /// Unlike the base walk, this visits all nodes in the given line and column range, not only the
    /// visible ones, and does not use the view columns.
    /// </summary>
    protected override void IterateNodesInRange(TextDocument textDocument, LanguageElement startNode, int startLine, int startColumn, int stopLine, int stopColumn, int leftColumn, int rightColumn, NodeIterationEventHandler nodeIterator, NodeIterationEventArgs ea) {
      DevExpress.SolriNex.Core.SolriNex.Source.IterateNodesInRange(startNode, startLine, startColumn, stopLine, stopColumn, nodeIterator, ea);
    }

    void EventNexus_LinkedIdentifierDispose(LinkedIdentifierEventArgs ea) {
      if (ea.LinkedIdentifier == null)
        return;
      TextDocument document = ea.LinkedIdentifier.TextDocument;
      if (document == null || document != Host.Document)
        return;
      SourceRange range = ea.LinkedIdentifier.Range;
      // The region is looked up from the identifier's start point.
      RegionDirective region = GetRegion(range.Start);
      UpdateRegionAdornment(document, region);
    }
    void ehCaretMoved(CaretMovedEventArgs ea) {
      TextDocument document = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      if (document == null || document != Host.Document)
        return;
      CaretPosition oldPos = ea.OldPosition;
      CaretPosition newPos = ea.NewPosition;
      if (oldPos == null || newPos == null)
        return;
      RegionDirective oldRegion = GetRegion(oldPos.SourcePoint);
      RegionDirective newRegion = GetRegion(newPos.SourcePoint);
      if (oldRegion == null && newRegion == null)
        return;
      // The same region on the same line means the caret did not change its relation to the
      // directive, so nothing is rebuilt.
      if (oldRegion == newRegion && oldPos.Line == newPos.Line)
        return;
      // oldRegion may be null, in which case UpdateRegionAdornment simply returns.
      UpdateRegionAdornment(document, oldRegion);
      // This check keeps the same region from being rebuilt twice.
      if (oldRegion != newRegion)
        UpdateRegionAdornment(document, newRegion);
    }
  }
}
