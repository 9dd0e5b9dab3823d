/*
 * Passes the text of one source line to handlers of GetDuplicateLine, which answer through Result,
 * Found, ActionHintText and Description. Each args constructor takes the line text from a
 * different source: an old TextSelection, a TextViewSelection, a line number in the active
 * document, or a given string. DuplicateLineExtension only raises the event and owns a components
 * container that it disposes.
 */
using System;

using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using System.ComponentModel;

namespace DevExpress.SolriNex.Extensions {
  public class DuplicateLineEventArgs {
    #region Fields
    string _Statement;
    string _Result;
    bool _Found;
    string _ActionHintText;
    string _Description;
    #endregion Fields

    #region Constructors
    /// <summary>
    /// Both edit points are created from TopPoint. Moving one to the start of the line and the
    /// other to the end captures the whole line that holds the top of the selection.
    /// </summary>
    [Obsolete("Use DuplicateLineEventArgs(DevExpress.SolriNex.Core.TextViewSelection textSelection) instead.")]
    public DuplicateLineEventArgs(DevExpress.SolriNex.Core.TextSelection textSelection) {
      EnvDTE.EditPoint topPoint = textSelection.TopPoint.CreateEditPoint();
      EnvDTE.EditPoint bottomPoint = textSelection.TopPoint.CreateEditPoint();
      topPoint.StartOfLine();
      bottomPoint.EndOfLine();
      _Statement = topPoint.GetText(bottomPoint);
    }

    /// <summary>
    /// Only the line holding the start of the logical range is read, so a multi-line selection
    /// contributes just its first line.
    /// </summary>
    public DuplicateLineEventArgs(DevExpress.SolriNex.Core.TextViewSelection textSelection) {
      int topMarkerLine;
      SourcePoint startMarker = textSelection.LogicalRange.Start;
      topMarkerLine = startMarker.Line;
      _Statement = textSelection.TextDocument.GetText(topMarkerLine);
    }

    /// <summary>
    /// With no active text document, Statement stays null.
    /// </summary>
    public DuplicateLineEventArgs(int line) {
      TextDocument doc = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      if (doc != null)
        _Statement = doc.GetLine(line);
    }

    public DuplicateLineEventArgs(string statement) {
      _Statement = statement;
    }
    #endregion Constructors
    #region Properties
    public string Statement {
      get {
        return _Statement;
      }
    }
    public string Result {
      get {
        return _Result;
      }
      set {
        _Result = value;
      }
    }
    /// <summary>
    /// Found starts false and Result starts null; a handler sets them to report a match.
    /// </summary>
    public bool Found {
      get {
        return _Found;
      }
      set {
        _Found = value;
      }
    }
    public string ActionHintText {
      get {
        return _ActionHintText;
      }
      set {
        _ActionHintText = value;
      }
    }
    public string Description {
      get {
        return _Description;
      }
      set {
        _Description = value;
      }
    }
    #endregion Properties
  }

  public class DuplicateLineExtension : ExtensionBase {
    #region Constructor
    public DuplicateLineExtension(IContainer container) {
      container.Add(this);
      InitializeComponent();
    }
    public DuplicateLineExtension() {
      InitializeComponent();
    }
    #endregion
    #region ExtensionCategory
    protected override string ExtensionCategory {
      get { return "DuplicateLine"; }
    }
    #endregion
    #region GetDuplicateLine
    public event GetDuplicateLineEventHandler GetDuplicateLine;
    /// <summary>
    /// With no handler attached, the args come back unchanged, with Found still false and Result
    /// still null.
    /// </summary>
    public void TriggerGetDuplicateLineEvent(DuplicateLineEventArgs ea) {
      if (GetDuplicateLine != null)
        GetDuplicateLine(this, ea);
    }
    #endregion
    #region InitializeComponent
    void InitializeComponent() {
      this.components = new System.ComponentModel.Container();
    }
    #endregion
    #region Dispose
    /// <summary> 
    /// Clean up any resources being used.
    /// </summary>
    protected override void Dispose(bool disposing) {
      // Disposing is true only on explicit disposal. The container is released then, and the base
      // class is disposed in every case.
      if (disposing && (components != null)) {
        components.Dispose();
      }
      base.Dispose(disposing);
    }
    #endregion

    #region Fields
    private System.ComponentModel.Container components;
    #endregion
  }
}
