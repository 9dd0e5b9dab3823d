/*
 * Attaches adornments to the language elements that are visible in a document's text views, and
 * keeps those adornments in step with parsing and region folding. A dictionary maps each decorated
 * element to the adornment set made for it. Each pass over the visible ranges decorates new
 * elements, and adornments are removed for decorated elements that no view showed. Subclasses
 * choose the root node, which elements qualify, how nodes are walked and how an element is
 * decorated. The public update entry points check IsUpdating and bracket their work in
 * BeginUpdate/EndUpdate, so a reentrant call returns at once. SetUp subscribes to the parse and
 * region events that trigger full updates, and TearDown unsubscribes from them.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Adornments {
  public class LanguageElementAdornmentDecorator : AdornmentDecorator {
    /// <summary>
    /// Keys are elements that have already been decorated. A null value means decoration produced
    /// nothing, but the element still counts as decorated, so it is not retried on every pass.
    /// </summary>
    Dictionary<LanguageElement, AdornmentSet> _DecoratedElements;

    public LanguageElementAdornmentDecorator(DocumentAdornmentsHost host)
      : base(host) {
      _DecoratedElements = new Dictionary<LanguageElement, AdornmentSet>();
    }

    /// <summary>
    /// Returns null when there is no host or document, or when the file node is not a SourceFile.
    /// </summary>
    SourceFile GetFileNode() {
      if (Host == null || Host.Document == null)
        return null;
      return Host.Document.FileNode as SourceFile;
    }

    /// <summary>
    /// Gathers adornments for newly visible elements across every laid-out, decoratable view of the
    /// document, then drops adornments for elements that no view showed. It returns an empty set
    /// rather than null when there is no document.
    /// </summary>
    AdornmentSet GetVisibleAdornmentsInDocument(TextDocument document) {
      AdornmentSet result = new AdornmentSet();
      if (document == null)
        return result;
      TextView[] views = null;
      try {
        // A failure while listing views is treated like having no views.
        views = document.GetTextViews(false);
      }
      catch (Exception) {
        views = new TextView[0];
      }
      // With no views the method returns before the hidden-element cleanup, so existing adornments
      // stay in place.
      if (views == null || views.Length == 0)
        return result;
      // One table is shared across all views, so an element visible in any one view keeps its
      // adornments.
      VisibleElementsTable visibleElements = new VisibleElementsTable();
      foreach (TextView view in views) {
        if (view != null && view.IsLayoutInSync && view.CanBeDecorated)
          DecorateNodesInView(view, result, visibleElements);
      }
      RemoveAdornmentsForHiddenElements(visibleElements);
      return result;
    }

    /// <summary>
    /// Elements are collected into a separate list first because RemoveAdornments deletes
    /// dictionary entries, and doing that while enumerating Keys would throw.
    /// </summary>
    void RemoveAdornmentsForHiddenElements(VisibleElementsTable visibleElements) {
      List<LanguageElement> obsoleteElements = new List<LanguageElement>();
      Dictionary<LanguageElement, AdornmentSet>.KeyCollection elements = _DecoratedElements.Keys;
      foreach (LanguageElement element in elements) {
        if (!visibleElements.ContainsKey(element))
          obsoleteElements.Add(element);
      }
      RemoveAdornments(obsoleteElements);
    }

    void RemoveAdornments(IEnumerable<LanguageElement> elements) {
      if (elements == null)
        return;
      foreach (LanguageElement element in elements) {
        RemoveAdornments(element);
      }
    }

    void RemoveAdornments(LanguageElement element) {
      if (element == null)
        return;
      // Callers pass keys taken from the dictionary itself; an unknown element would make this
      // indexer throw.
      AdornmentSet adornments = _DecoratedElements[element];
      if (adornments != null)
        Host.RemoveAdornments(adornments);
      _DecoratedElements.Remove(element);
    }

    bool IsDecorated(LanguageElement element) {
      return _DecoratedElements.ContainsKey(element);
    }

    /// <summary>
    /// Walks the visible lines of one view, records every qualifying element in visibleElements,
    /// and decorates only those not yet decorated, merging their new sets into adornments.
    /// </summary>
    void DecorateNodesInView(TextView view, AdornmentSet adornments, VisibleElementsTable visibleElements) {
      TextDocument document = Host.Document;
      NodeIterationEventHandler iterator = delegate(NodeIterationEventArgs ea) {
        LanguageElement element = ea.LanguageElement;
        if (!IsAppropriate(element))
          return;
        // This check avoids a duplicate-key exception when several views show the same element.
        if (!visibleElements.ContainsKey(element))
          visibleElements.Add(element, element);
        // An element that is already decorated is only marked visible; its existing adornments are
        // left as they are.
        if (IsDecorated(element))
          return;
        AdornmentSet elementAdornments = DecorateLanguageElement(document, element);
        if (elementAdornments != null)
          adornments.CombineWith(elementAdornments);
      };
      LanguageElement rootNode = GetRootNodeForDecoration(document);
      if (rootNode != null) {
        int startColumn = -1;
        int stopColumn = -1;
        view.GetDisplayLeftAndRightColumns(out startColumn, out stopColumn);
        int bottomLine = view.BottomLine + 1;
        if (bottomLine > document.LineCount)
          bottomLine = document.LineCount;
        IterateNodesInRange(document, rootNode, view.TopLine, 1, bottomLine, 0, startColumn, stopColumn, iterator, null);
      }
    }

    /// <summary>
    /// The element is recorded even when decoration returns null. Dictionary.Add throws on a
    /// duplicate, so callers either check IsDecorated or remove the element first.
    /// </summary>
    AdornmentSet DecorateLanguageElement(TextDocument document, LanguageElement element) {
      AdornmentSet adornments = DecorateElement(document, element);
      _DecoratedElements.Add(element, adornments);
      if (adornments != null)
        SetOwner(adornments);
      return adornments;
    }

    /// <summary>
    /// Linear scan that returns the decorated elements whose range intersects range. It builds a
    /// new list, so callers can remove and re-add entries while walking it.
    /// </summary>
    IEnumerable<LanguageElement> GetLanguageElements(SourceRange range) {
      List<LanguageElement> result = new List<LanguageElement>();
      Dictionary<LanguageElement, AdornmentSet>.KeyCollection elements = _DecoratedElements.Keys;
      foreach (LanguageElement element in elements) {
        SourceRange elementRange = element.Range;
        if (range.IntersectsWith(elementRange))
          result.Add(element);
      }
      return result;
    }

    void UpdateAdornments(IEnumerable<LanguageElement> elements) {
      if (elements == null)
        return;
      foreach (LanguageElement element in elements) {
        UpdateAdornments(element);
      }
    }

    /// <summary>
    /// Drops the old set, decorates again, and hands the new set straight to the host rather than
    /// returning it.
    /// </summary>
    void UpdateAdornments(LanguageElement element) {
      RemoveAdornments(element);
      AdornmentSet adornments = DecorateLanguageElement(Host.Document, element);
      if (adornments != null)
        Host.AddAdornments(adornments);
    }

    class VisibleElementsTable : Dictionary<LanguageElement, LanguageElement> {
    }

    /// <summary>
    /// By default the walk starts at the document's file node, fetched without parsing.
    /// </summary>
    protected virtual LanguageElement GetRootNodeForDecoration(TextDocument document) {
      return document.FileNodeWithoutParse;
    }

    protected virtual AdornmentSet DecorateElement(TextDocument document, LanguageElement element) {
      return DevExpress.SolriNex.Core.SolriNex.Adornments.DecorateLanguageElement(document, element);
    }

    protected virtual bool IsAppropriate(LanguageElement element) { return element != null; }

    /// <summary>
    /// Walks only visible nodes, passing the fixed column values 1 and 0 alongside the view's left
    /// and right columns.
    /// </summary>
    protected virtual void IterateNodesInRange(TextDocument textDocument, LanguageElement startNode, int startLine, int startColumn, int stopLine, int stopColumn, int leftColumn, int rightColumn, NodeIterationEventHandler nodeIterator, NodeIterationEventArgs ea) {
      DevExpress.SolriNex.Core.SolriNex.Source.IterateVisibleNodesInRange(textDocument, startNode, startLine, 1, stopLine, 0, leftColumn, rightColumn, nodeIterator, ea);
    }

    protected override void SetUp() {
      EventNexus.AfterParse += ehAfterParse;
      EventNexus.RegionsCollapsed += ehRegionsCollapsed;
      EventNexus.RegionsExpanded += ehRegionsExpanded;
    }
    protected override void TearDown() {
      EventNexus.AfterParse -= ehAfterParse;
      EventNexus.RegionsCollapsed -= ehRegionsCollapsed;
      EventNexus.RegionsExpanded -= ehRegionsExpanded;
    }
    protected override AdornmentSet CalculateAdornments() {
      TextDocument document = Host.Document;
      return GetVisibleAdornmentsInDocument(document);
    }

    public override void UpdateAdornments() {
      if (IsUpdating)
        return;
      BeginUpdate();
      try {
        Update();
      }
      finally {
        EndUpdate();
      }
    }

    /// <summary>
    /// Re-decorates only the decorated elements that intersect range. Elements in range that were
    /// never decorated are left for the next visible pass.
    /// </summary>
    public override void UpdateAdornments(SourceRange range) {
      if (IsUpdating)
        return;
      BeginUpdate();
      try {
        IEnumerable<LanguageElement> elements = GetLanguageElements(range);
        UpdateAdornments(elements);
      }
      finally {
        EndUpdate();
      }
    }

    protected Dictionary<LanguageElement, AdornmentSet> DecoratedElements {
      get { return _DecoratedElements; }
    }
    /// <summary>
    /// Forgets every decorated element and asks the host to remove all adornments belonging to this
    /// decorator.
    /// </summary>
    public override void RemoveDecoratorAdornments() {
      _DecoratedElements.Clear();
      Host.RemoveAdornments(this);
    }
    public override void DecorateView(TextView view) {
      if (IsUpdating)
        return;
      BeginUpdate();
      try {
        if (Host == null || Host.Document == null)
          return;
        TextDocument document = Host.Document;
        // Views of other documents are ignored.
        if (view.TextDocument != document)
          return;
        AdornmentSet adornments = GetVisibleAdornmentsInDocument(document);
        if (adornments != null)
          Host.AddAdornments(adornments);
      }
      finally {
        EndUpdate();
      }
    }
    public override void Invalidate() {
      if (IsUpdating)
        return;
      BeginUpdate();
      try {
        base.Invalidate();
        // Clearing the map after the base invalidation means the next visible pass decorates every
        // element afresh.
        _DecoratedElements.Clear();
      }
      finally {
        EndUpdate();
      }
    }


    void ehAfterParse(AfterParseEventArgs ea) {
      if (!DevExpress.SolriNex.Core.SolriNex.IsLoaded || Host == null || Host.Document == null)
        return;
      SourceFile fileNode = Host.Document.FileNodeWithoutParse as SourceFile;
      // File names are compared case-insensitively.
      if (fileNode == null || string.Compare(ea.FileName, fileNode.FilePath, true) != 0)
        return;
      // When called off the synchronization thread, the update is skipped rather than marshalled.
      if (DevExpress.SolriNex.Core.SolriNex.Synchronization.InvokeRequired)
        return;
      UpdateAdornments();
    }

    /// <summary>
    /// Folding changes which elements are visible, so the handler runs a full update, but only when
    /// the active document is this host's document.
    /// </summary>
    void ehRegionsExpanded(RegionsExpandedEventArgs ea) {
      TextDocument document = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      if (document == null || document != Host.Document)
        return;
      UpdateAdornments();
    }

    void ehRegionsCollapsed(RegionsCollapsedEventArgs ea) {
      TextDocument document = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      if (document == null || document != Host.Document)
        return;
      UpdateAdornments();
    }
  }

}
