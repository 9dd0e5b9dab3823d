/*
 * Wraps one Visual Studio text line marker laid over a SourceRange and acts as that marker's
 * client. The constructor gets the numeric marker type from TextMarkerFactory and creates the
 * marker with this object as its client. If text classification is present, it is then told about
 * the new marker. Editor callbacks for invalidation, span reload and buffer close are passed on as
 * .NET events, and the editor receives tooltip text when it asks. Release detaches the client and
 * drops the marker. After that, the members that use the marker return early, and Range logs an
 * error.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Shell;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.TextMarkers {
  internal class TextMarker : ITextMarker, IVsTextMarkerClient {
    /// <summary>
    /// Null when creation failed or after Release; IsReleased and every early return check this
    /// field.
    /// </summary>
    IVsTextLineMarker m_Marker;
    private string m_TooltipText;
    bool _PreventToolTipShowing;
    /// <summary>
    /// Numeric id registered with the text manager for _TextMarkerType; it is 0 if the lookup
    /// failed.
    /// </summary>
    int _MarkerType;
    TextMarkerType _TextMarkerType;

    public TextMarker(IVsTextLines buffer, TextMarkerType textMarkerType, SourceRange range) {
      if (buffer == null)
        throw new ArgumentNullException("buffer");

      _TextMarkerType = textMarkerType;
      _MarkerType = TextMarkerFactory.GetMarkerType(textMarkerType);
      m_Marker = CreateTextLineMarker(buffer, _MarkerType, range);
      // Runs after m_Marker is assigned, so classification sees a marker that already exists, or
      // null if creation failed.
      if (Core.SolriNex.TextClassification != null)
        Core.SolriNex.TextClassification.UpdateMarkerClassification(this);
    }

    /// <summary>
    /// Converts the 1-based range to 0-based coordinates in the same way as VsUtils.ToTextSpan, and
    /// passes this object as the marker's client so that the callbacks below reach it.
    /// </summary>
    private IVsTextLineMarker CreateTextLineMarker(IVsTextLines buffer, int markerType, SourceRange range) {
      if (buffer == null)
        throw new ArgumentNullException("buffer");

      int startLine = range.Start.Line - 1;
      int startIndex = range.Start.Offset - 1;
      int endLine = range.End.Line - 1;
      int endIndex = range.End.Offset - 1;
      IVsTextLineMarker[] markers = new IVsTextLineMarker[1];
      int hr = buffer.CreateLineMarker(markerType, startLine, startIndex, endLine, endIndex, this, markers);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLines.CreateLineMarker( iMarkerType = {1}, iStartLine = {2}, iStartIndex = {3}, iEndLine = {4}, iEndIndex = {5} ).", hr, markerType, startLine, startIndex, endLine, endIndex);
        // On failure the wrapper keeps a null marker and behaves as already released.
        return null;
      }
      return markers[0];

    }
    #region IVsTextMarkerClient implementation
    int IVsTextMarkerClient.ExecMarkerCommand(IVsTextMarker pMarker, int iItem) {
      return unchecked((int)0x80004001);//E_NOTIMPL
    }
    int IVsTextMarkerClient.GetMarkerCommandInfo(IVsTextMarker pMarker, int iItem, string[] pbstrText, uint[] pcmdf) {
      return unchecked((int)0x80004001);//E_NOTIMPL
    }
    int IVsTextMarkerClient.GetTipText(IVsTextMarker pMarker, string[] pbstrText) {
      // With no tooltip text, or tooltips turned off, it reports success and leaves the output
      // array untouched.
      if (string.IsNullOrEmpty(m_TooltipText) || PreventToolTipShowing)
        return 0;

      // The editor must pass exactly one slot for the text.
      if (pbstrText == null || pbstrText.Length != 1)
        return unchecked((int)0x80070057);//E_INVALIDARG.

      pbstrText[0] = m_TooltipText;
      return 0;
    }
    void IVsTextMarkerClient.MarkerInvalidated() {
      this.OnInvalidated();
    }
    int IVsTextMarkerClient.OnAfterMarkerChange(IVsTextMarker pMarker) {
      return 0;
    }
    void IVsTextMarkerClient.OnAfterSpanReload() {
      this.OnSpanReloaded();
    }
    void IVsTextMarkerClient.OnBeforeBufferClose() {
      this.OnBeforeBufferClose();
    }
    void IVsTextMarkerClient.OnBufferSave(string pszFileName) {
    }
    #endregion

    #region Events
    event EventHandler m_Released;
    /// <summary>
    /// Public add and remove wrap a private event; OnReleased raises it.
    /// </summary>
    public event EventHandler Released {
      add { m_Released += value; }
      remove { m_Released -= value; }
    }
    protected void OnReleased() {
      if (m_Released != null)
        m_Released(this, EventArgs.Empty);
    }
    event EventHandler m_Invalidated;
    /// <summary>
    /// Raised when the editor invalidates the marker; subscribers should treat the marker as no
    /// longer valid.
    /// </summary>
    public event EventHandler Invalidated {
      add { m_Invalidated += value; }
      remove { m_Invalidated -= value; }
    }
    protected void OnInvalidated() {
      if (m_Invalidated != null)
        m_Invalidated(this, EventArgs.Empty);
    }
    event EventHandler m_SpanReloaded;
    public event EventHandler SpanReloaded {
      add { m_SpanReloaded += value; }
      remove { m_SpanReloaded -= value; }
    }
    protected void OnSpanReloaded() {
      if (m_SpanReloaded != null)
        m_SpanReloaded(this, EventArgs.Empty);
    }
    event EventHandler m_BeforeBufferClosed;
    public event EventHandler BeforeBufferClose {
      add { m_BeforeBufferClosed += value; }
      remove { m_BeforeBufferClosed -= value; }
    }
    protected void OnBeforeBufferClose() {
      if (m_BeforeBufferClosed != null)
        m_BeforeBufferClosed(this, EventArgs.Empty);
    }
    #endregion

    #region Show
    /// <summary>
    /// Clears bit 128 of the marker's visual style, which Hide sets. The style is read first so
    /// that the other style bits stay as they are.
    /// </summary>
    public void Show() {
      if (m_Marker == null)
        return;
      uint pdwVisualStyle;
      int hr = m_Marker.GetVisualStyle(out pdwVisualStyle);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.GetVisualStyle().", hr);
        return;
      }
      // Only bit 128 changes; for example, a style of 0x81 becomes 0x01.
      pdwVisualStyle &= ~128u;
      hr = m_Marker.SetVisualStyle(pdwVisualStyle);
      if (HResult.Failed(hr))
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.SetVisualStyle().", hr);

    }
    #endregion
    #region Hide
    /// <summary>
    /// Sets the same bit 128 that Show clears, and keeps the other style bits.
    /// </summary>
    public void Hide() {
      if (m_Marker == null)
        return;

      uint pdwVisualStyle;
      int hr = m_Marker.GetVisualStyle(out pdwVisualStyle);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.GetVisualStyle().", hr);
        return;
      }
      pdwVisualStyle |= 128u;
      hr = m_Marker.SetVisualStyle(pdwVisualStyle);
      if (HResult.Failed(hr))
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.SetVisualStyle().", hr);

    }
    #endregion

    #region Release/Invalidate
    /// <summary>
    /// Detaches this client before invalidating, then nulls the field. A second call does nothing,
    /// and IsReleased becomes true.
    /// </summary>
    public void Release() {
      if (m_Marker == null)
        return;

      m_Marker.UnadviseClient();
      m_Marker.Invalidate();
      m_Marker = null;
    }
    /// <summary>
    /// Removes this marker's registered type from the classification engine for the buffer the
    /// marker lives in. It does nothing when the marker is released, when classification or its
    /// engine is missing, or when the buffer cannot be read.
    /// </summary>
    public void UnregisterMarkerType() {
      if (m_Marker == null)
        return;
      if (Core.SolriNex.TextClassification == null)
        return;
      if (Core.SolriNex.TextClassification.Engine == null)
        return;
      IVsTextLines buffer;
      int hr = m_Marker.GetLineBuffer(out buffer);
      if (HResult.Failed(hr))
        return;
      Core.SolriNex.TextClassification.Engine.RemoveMarkerTypeFromVS(buffer, _MarkerType);
    }
    #endregion
    #region GetDisplayName
    /// <summary>
    /// Looks up the marker type interface for _MarkerType through the text manager and returns its
    /// display name. It returns an empty string if any step fails.
    /// </summary>
    public string GetDisplayName() {
      IVsTextManager textManager = Services.GetService<SVsTextManager, IVsTextManager>();
      if (textManager == null) {
        Log.SendMsg("Can't get IVsTextManager instance, this happens when DevExpress.SolriNex.Library is not registered properly!");
        return string.Empty;
      }
      IVsTextMarkerType textMarkerType;
      int hr = textManager.GetMarkerTypeInterface(_MarkerType, out textMarkerType);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextManager.GetMarkerTypeInterface().", hr);
        return string.Empty;
      }
      if (textMarkerType == null) {
        Log.SendErrorWithStackTrace("IVsTextManager.GetMarkerTypeInterface() returned null IVsTextMarkerType.");
        return string.Empty;
      }
      string displayName;
      hr = textMarkerType.GetDisplayName(out displayName);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextMarkerType.GetDisplayName().", hr);
        return string.Empty;
      }
      return displayName;
    }
    #endregion

    #region Public Properties
    /// <summary>
    /// Reads the live span from the editor, so the range follows edits made after creation. A
    /// released marker or a failed call gives SourceRange.Empty.
    /// </summary>
    public SourceRange Range {
      get {
        if (m_Marker == null) {
          Log.SendErrorWithStackTrace("Attempted to get the range of a marker that has already been released.");
          return SourceRange.Empty;
        }
        TextSpan[] spans = new TextSpan[1];
        int hr = m_Marker.GetCurrentSpan(spans);
        if (HResult.Failed(hr)) {
          Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.GetCurrentSpan().", hr);
          return SourceRange.Empty;
        }
        return VsUtils.ToSourceRange(spans[0]);
      }
      set {
        if (m_Marker == null) {
          Log.SendErrorWithStackTrace("Attempted to set the range of a marker that has already been released.");
          return;
        }
        int startLine = value.Start.Line - 1;
        int startOffset = value.Start.Offset - 1;
        int endLine = value.End.Line - 1;
        int endOffset = value.End.Offset - 1;
        int hr = m_Marker.ResetSpan(startLine, startOffset, endLine, endOffset);
        if (HResult.Failed(hr))
          Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextLineMarker.ResetSpan().", hr);
      }
    }
    public string TooltipText {
      get { return m_TooltipText; }
      set {
          if (m_TooltipText == value)
              return;
        m_TooltipText = value;
      }
    }
    public bool PreventToolTipShowing {
      get { return _PreventToolTipShowing; }
      set { _PreventToolTipShowing = value; }
    }
    public bool IsReleased {
      get { return m_Marker == null; }
    }
    /// <summary>
    /// Gives out the raw IVsTextLineMarker, or null once released.
    /// </summary>
    public object MarkerObject { get { return m_Marker; } }
    public TextMarkerType TextMarkerType { get { return _TextMarkerType; } }
    #endregion
  }
}
