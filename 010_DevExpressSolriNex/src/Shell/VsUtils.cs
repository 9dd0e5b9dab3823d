/*
 * Converts positions between Visual Studio's 0-based text spans and the 1-based SourceRange, and
 * finds the editor text buffer for a file path. FindTextBuffer gets the running document table
 * through Services, looks the path up there, and returns the document data as IVsTextLines. If the
 * document data is not a text buffer itself, it asks that data for one through
 * IVsTextBufferProvider.
 */
using System;
using System.Runtime.InteropServices;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.Shell {
  public static class VsUtils {
    /// <summary>
    /// Converts span coordinates from 0 based (VS) to 1 based (SolriNex)
    /// </summary>
    public static SourceRange ToSourceRange(TextSpan span) {
      return new SourceRange(
        span.iStartLine + 1,
        span.iStartIndex + 1,
        span.iEndLine + 1,
        span.iEndIndex + 1);
    }

    /// <summary>
    /// Converts span coordinates from 1 based (SolriNex) to 0 based (VS)
    /// </summary>
    public static TextSpan ToTextSpan(SourceRange range) {
      return new TextSpan() {
        iStartLine = range.Start.Line - 1,
        iStartIndex = range.Start.Offset - 1,
        iEndLine = range.End.Line - 1,
        iEndIndex = range.End.Offset - 1,
      };
    }

    public static IVsTextLines FindTextBuffer(string filePath) {
      if (string.IsNullOrEmpty(filePath))
        return null;

      IVsRunningDocumentTable runningDocumentTable = Services.GetService<SVsRunningDocumentTable, IVsRunningDocumentTable>();
      if (runningDocumentTable == null)
        return null;

      // RDT_NoLock looks the document up without taking a lock, so no unlock call is needed
      // afterwards.
      int hr = runningDocumentTable.FindAndLockDocument((uint)_VSRDTFLAGS.RDT_NoLock, filePath, out IVsHierarchy ppHier, out uint pitemid, out IntPtr punkDocData, out uint pdwCookie);
      if (ZenmeRix.Win32.HResult.Failed(hr)) {
        Diagnostics.Core.Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IVsRunningDocumentTable.FindAndLockDocument().", hr);
        return null;
      }

      IVsTextLines vsTextLines = null;
      // With no document data there is nothing to wrap, and the method returns null.
      if (punkDocData != IntPtr.Zero) {
        object objectForIUnknown = Marshal.GetObjectForIUnknown(punkDocData);
        // The wrapper holds its own reference, so the raw pointer is released once the wrapper is
        // made.
        Marshal.Release(punkDocData);
        vsTextLines = objectForIUnknown as IVsTextLines;
        if (vsTextLines == null) {
          // Null results when the data is neither a text buffer nor a buffer provider, or when
          // GetTextBuffer fails.
          if (objectForIUnknown is IVsTextBufferProvider vsTextBufferProvider && ZenmeRix.Win32.HResult.Failed(vsTextBufferProvider.GetTextBuffer(out vsTextLines)))
            vsTextLines = null;
        }
      }
      return vsTextLines;
    }
  }
}
