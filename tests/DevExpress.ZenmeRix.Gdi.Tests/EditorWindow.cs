/*
 * Builds a real WinForms window tree with the host's window class names, a splitter root over an
 * edit pane that holds a 380 x 180 text pane and two 20-pixel scrollbars, and answers a few
 * IVsTextView and IVsTextViewEx calls. Positions come from fixed 8 x 16 cells and a top line that
 * SetScrollPosition moves, so point, scroll and smart-tag answers agree with one another. The rest
 * of the interface throws NotImplementedException. Construct the window, then call Paint to
 * capture the text pane, and Dispose to free the form and its children.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.ZenmeRix.Gdi.Tests {
	// The classic editor's windows as the host makes them (their class names are the controls' names): a splitter
	// root holding the edit pane, which holds the text pane and the scrollbars.
	public class VsSplitterRoot : Control { }
	public class VsEditPane : Control { }
	public class VsTextEditPane : Control { }

	/// <summary>The host's part: an editor window of a document, with its view (IVsTextView) in cells of 8 x 16 pixels.</summary>
	public sealed class EditorWindow : IVsTextView, IVsTextViewEx, IDisposable {
		public const int ColumnWidth = 8, LineHeight = 16;
		/// <summary>
		/// The 400 x 200 client area holds the 380 x 180 text pane plus 20 pixels for the
		/// scrollbars on the right and at the bottom.
		/// </summary>
		readonly Form _Form = new Form { ClientSize = new Size(400, 200) };
		public readonly VsTextEditPane TextPane = new VsTextEditPane { Bounds = new Rectangle(0, 0, 380, 180) };
		readonly int _LineCount;
		/// <summary>
		/// First visible line; only SetScrollPosition on bar 1 changes it, and it shifts the y
		/// values of GetPointOfLineColumn.
		/// </summary>
		int _TopLine;
		public EditorWindow(int lineCount) {
			_LineCount = lineCount;
			VsSplitterRoot root = new VsSplitterRoot { Dock = DockStyle.Fill };
			VsEditPane editPane = new VsEditPane { Dock = DockStyle.Fill };
			editPane.Controls.Add(TextPane);
			editPane.Controls.Add(new HScrollBar { Bounds = new Rectangle(0, 180, 380, 20) });
			editPane.Controls.Add(new VScrollBar { Bounds = new Rectangle(380, 0, 20, 180) });
			root.Controls.Add(editPane);
			_Form.Controls.Add(root);
			// Creates the form's and the text pane's controls up front; the form is never shown.
			_Form.CreateControl();
			TextPane.CreateControl();
		}
		public Bitmap Paint() {
			// The bitmap is sized to the text pane, 380 x 180, and the caller owns and disposes
			// it.
			Bitmap bitmap = new Bitmap(TextPane.Width, TextPane.Height);
			TextPane.DrawToBitmap(bitmap, new Rectangle(0, 0, TextPane.Width, TextPane.Height));
			return bitmap;
		}
		public void Dispose() {
			_Form.Dispose();
		}
		/// <summary>
		/// Reading Handle creates the pane's window handle if it does not exist yet.
		/// </summary>
		public IntPtr GetWindowHandle() { return TextPane.Handle; }
		/// <summary>
		/// 0 is the success code here and in the other implemented members.
		/// </summary>
		public int GetLineHeight(out int piLineHeight) { piLineHeight = LineHeight; return 0; }
		public int GetPointOfLineColumn(int iLine, int iCol, POINT[] ppt) {
			ppt[0].x = iCol * ColumnWidth;
			ppt[0].y = (iLine - _TopLine) * LineHeight;
			return 0;
		}
		public int GetScrollInfo(int iBar, out int piMinUnit, out int piMaxUnit, out int piVisibleUnits, out int piFirstVisibleUnit) {
			piMinUnit = 0;
			// Bar 1 is the line bar: with 100 lines its range is 0 to 99 and 180 / 16 = 11 lines
			// are visible. Any other bar reports a range of 0 to 200 with 380 / 8 = 47 visible
			// columns and first unit 0.
			piMaxUnit = iBar == 1 ? _LineCount - 1 : 200;
			piVisibleUnits = iBar == 1 ? TextPane.Height / LineHeight : TextPane.Width / ColumnWidth;
			piFirstVisibleUnit = iBar == 1 ? _TopLine : 0;
			return 0;
		}
		/// <summary>
		/// Calls for any bar other than 1 are accepted but change nothing.
		/// </summary>
		public int SetScrollPosition(int iBar, int iFirstVisibleUnit) { if (iBar == 1) _TopLine = iFirstVisibleUnit; return 0; }
		public int SendExplicitFocus() { TextPane.Focus(); return 0; }
		/// <summary>Where the editor draws its smart tag now (client coordinates); none while empty.</summary>
		public Rectangle SmartTag;
		public int GetSmartTagRect(RECT[] rcSmartTag) {
			if (SmartTag.IsEmpty)
				return unchecked((int)0x80004005);
			rcSmartTag[0] = new RECT { left = SmartTag.Left, top = SmartTag.Top, right = SmartTag.Right, bottom = SmartTag.Bottom };
			return 0;
		}
		/// <summary>
		/// These members and those below throw NotImplementedException, so any test that reaches
		/// one fails at that call.
		/// </summary>
		public int AppendViewOnlyMarkerTypes(uint iCountViewMarkerOnly, uint[] rgViewMarkerOnly) { throw new NotImplementedException(); }
		public int GetClusterRange(int iLine, int iDisplayCol, out int picCharacter, out int piStartCol, out int piEndCol) { throw new NotImplementedException(); }
		public int GetWindowFrame(out object ppFrame) { throw new NotImplementedException(); }
		public int InvokeInsertionUI(IVsCompletionSet pCompSet, string bstrPrefixText, string bstrCompletionChar, out IVsInsertionUI pInsertionUI) { throw new NotImplementedException(); }
		public int IsCompletorWindowActive() { throw new NotImplementedException(); }
		public int IsExpansionUIActive() { throw new NotImplementedException(); }
		public int IsReadOnly() { throw new NotImplementedException(); }
		public int PersistOutliningState() { throw new NotImplementedException(); }
		public int RemoveViewOnlyMarkerTypes(uint iCountViewMarkerOnly, uint[] rgViewMarkerOnly) { throw new NotImplementedException(); }
		public int SetBackgroundColorIndex(int iBackgroundIndex) { throw new NotImplementedException(); }
		public int SetHoverWaitTimer() { throw new NotImplementedException(); }
		public int SetIgnoreMarkerTypes(int iCountMarkerTypes, uint[] rgIgnoreMarkerTypes) { throw new NotImplementedException(); }
		public int UpdateSmartTagWindow(IVsSmartTagTipWindow pSmartTagWnd, uint dwFlags) { throw new NotImplementedException(); }

		public int AddCommandFilter(IOleCommandTarget pNewCmdTarg, out IOleCommandTarget ppNextCmdTarg) { throw new NotImplementedException(); }
		public int CenterColumns(int iLine, int iLeftCol, int iColCount) { throw new NotImplementedException(); }
		public int CenterLines(int iTopLine, int iCount) { throw new NotImplementedException(); }
		public int ClearSelection(int fMoveToAnchor) { throw new NotImplementedException(); }
		public int CloseView() { throw new NotImplementedException(); }
		public int EnsureSpanVisible(TextSpan span) { throw new NotImplementedException(); }
		public int GetBuffer(out IVsTextLines ppBuffer) { throw new NotImplementedException(); }
		public int GetCaretPos(out int piLine, out int piColumn) { throw new NotImplementedException(); }
		public int GetLineAndColumn(int iPos, out int piLine, out int piIndex) { throw new NotImplementedException(); }
		public int GetNearestPosition(int iLine, int iCol, out int piPos, out int piVirtualSpaces) { throw new NotImplementedException(); }
		public int GetSelectedText(out string pbstrText) { throw new NotImplementedException(); }
		public int GetSelection(out int piAnchorLine, out int piAnchorCol, out int piEndLine, out int piEndCol) { throw new NotImplementedException(); }
		public int GetSelectionDataObject(out Microsoft.VisualStudio.OLE.Interop.IDataObject ppIDataObject) { throw new NotImplementedException(); }
		public TextSelMode GetSelectionMode() { throw new NotImplementedException(); }
		public int GetSelectionSpan(TextSpan[] pSpan) { throw new NotImplementedException(); }
		public int GetTextStream(int iTopLine, int iTopCol, int iBottomLine, int iBottomCol, out string pbstrText) { throw new NotImplementedException(); }
		public int GetWordExtent(int iLine, int iCol, uint dwFlags, TextSpan[] pSpan) { throw new NotImplementedException(); }
		public int HighlightMatchingBrace(uint dwFlags, uint cSpans, TextSpan[] rgBaseSpans) { throw new NotImplementedException(); }
		public int Initialize(IVsTextLines pBuffer, IntPtr hwndParent, uint InitFlags, INITVIEW[] pInitView) { throw new NotImplementedException(); }
		public int PositionCaretForEditing(int iLine, int cIndentLevels) { throw new NotImplementedException(); }
		public int RemoveCommandFilter(IOleCommandTarget pCmdTarg) { throw new NotImplementedException(); }
		public int ReplaceTextOnLine(int iLine, int iStartCol, int iCharsToReplace, string pszNewText, int iNewLen) { throw new NotImplementedException(); }
		public int RestrictViewRange(int iMinLine, int iMaxLine, IVsViewRangeClient pClient) { throw new NotImplementedException(); }
		public int SetBuffer(IVsTextLines pBuffer) { throw new NotImplementedException(); }
		public int SetCaretPos(int iLine, int iColumn) { throw new NotImplementedException(); }
		public int SetSelection(int iAnchorLine, int iAnchorCol, int iEndLine, int iEndCol) { throw new NotImplementedException(); }
		public int SetSelectionMode(TextSelMode iSelMode) { throw new NotImplementedException(); }
		public int SetTopLine(int iBaseLine) { throw new NotImplementedException(); }
		public int UpdateCompletionStatus(IVsCompletionSet pCompSet, uint dwFlags) { throw new NotImplementedException(); }
		public int UpdateTipWindow(IVsTipWindow pTipWindow, uint dwFlags) { throw new NotImplementedException(); }
		public int UpdateViewFrameCaption() { throw new NotImplementedException(); }
	}
}
