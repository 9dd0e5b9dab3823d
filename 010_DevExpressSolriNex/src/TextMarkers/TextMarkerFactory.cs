/*
 * Maps marker kinds to the numeric marker type ids that Visual Studio has registered, and creates
 * markers for documents. CreateTextMarker finds the open text buffer for the document's full path.
 * It returns null when there is no buffer, and otherwise builds a TextMarker. That constructor
 * calls GetMarkerType, which turns the kind into a GUID and asks the text manager for the numeric
 * id registered under that GUID.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Shell;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.TextMarkers {
  public static class TextMarkerFactory {
    #region TextMarkerTypeToGuid
    /// <summary>
    /// Each supported kind has its own GUID constant; a kind with no case maps to Guid.Empty.
    /// </summary>
    static Guid TextMarkerTypeToGuid(TextMarkerType markerType) {
      switch (markerType) {
        case TextMarkerType.OnTheFlyHint:
          return Constants.IID_OnTheFlyHintMarkerId;
        case TextMarkerType.OnTheFlyWarning:
          return Constants.IID_OnTheFlyWarningMarkerId;
        case TextMarkerType.DeadCode:
          return Constants.IID_DeadCodeMarkerId;
        case TextMarkerType.OnTheFlyError:
          return Constants.IID_OnTheFlyErrorMarkerId;
        case TextMarkerType.CodeSmellLight:
          return Constants.IID_CodeSmellLightMarkerId;
        case TextMarkerType.CodeSmellModerate:
          return Constants.IID_CodeSmellModerateMarkerId;
        case TextMarkerType.CodeSmellSevere:
          return Constants.IID_CodeSmellSevereMarkerId;
        case TextMarkerType.DuplicateCode:
          return Constants.IID_DuplicateCodeMarkerId;
        default:
            return Guid.Empty;
      }
    }
    #endregion

    /// <summary>
    /// Returns 0 when the text manager is unavailable or the lookup fails, and the marker is then
    /// created with type 0.
    /// </summary>
    internal static int GetMarkerType(TextMarkerType markerType) {
      IVsTextManager textManager = Services.GetService<SVsTextManager, IVsTextManager>();
      if (textManager == null) {
        Log.SendMsg("Can't get IVsTextManager instance, this happens when DevExpress.SolriNex.Library is not registered properly!");
        return 0;
      }
      Guid guidMarkerType = TextMarkerTypeToGuid(markerType);
      int piMarkerTypeId;
      // The GUID must already be registered with the text manager for this lookup to succeed.
      int hr = textManager.GetRegisteredMarkerTypeID(ref guidMarkerType, out piMarkerTypeId);
      if (HResult.Failed(hr)) {
        Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsTextManager.GetRegisteredMarkerTypeID().", hr);
        return 0;
      }
      return piMarkerTypeId;
    }

    /// <summary>
    /// A marker is only made for a document whose full path is found in the running document table
    /// with a text buffer. Otherwise the result is null, so callers must check for it.
    /// </summary>
    public static ITextMarker CreateTextMarker(TextMarkerType markerType, TextDocument document, SourceRange range) {
      IVsTextLines vsTextLines = VsUtils.FindTextBuffer(document.FullName);
      if (vsTextLines == null)
        return null;

      return new TextMarker(vsTextLines, markerType, range);
    }
  }
}
