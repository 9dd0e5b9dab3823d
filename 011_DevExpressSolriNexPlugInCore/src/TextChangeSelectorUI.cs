/*
 * Shows one pending text replacement inside a code editor and lets the user step through a series
 * of them. UpdateUI is the entry point: it tears down whatever is on screen, stores the new view,
 * range and replacement text through Init, then ShowSelector builds the floating windows
 * (replacement preview, control panel, wrong-location and check-out hints) and ShowArrowAndSign
 * adds editor adornments. Painting follows two parallel paths: DrawUI paints a sign and an arrow
 * directly on GDI views on each editor paint, while the adornment objects draw them for other
 * views. Buttons on the control panel and the resume dialog are turned into this component's
 * public events. Suspend and Resume keep the position in edit points while the UI is hidden.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.SolriNex.Win32;
using System.Drawing.Drawing2D;

namespace DevExpress.SolriNex.PlugInCore
{
	using SolriNex = DevExpress.SolriNex.Core.SolriNex;

	/// <summary>
	/// Registered with a designer container when the container constructor is used, so the
	/// container disposes it; all window state lives in the fields below and is rebuilt on every
	/// UpdateUI call.
	/// </summary>
	public class TextChangeSelectorUI : System.ComponentModel.Component
	{
		// **************************************
		#region Constants & Fields
		// **************************************
		private const int INT_ReplacementHintVertOffset = 5;
		/// <summary>
		/// Pen width of the frame drawn around already-changed text in DrawOldTextForDisplay.
		/// </summary>
		private const int INT_DefaultFrameLineWidth = 1;
		/// <summary>
		/// Alpha (0–255) of the fill painted over already-changed text.
		/// </summary>
		private const int INT_FillOpacity = 80;

		/// <summary>
		/// Indexes into imList used by keyHntCallReplacement_DrawIcon.
		/// </summary>
		private const int INT_BackIconIdx = 0;
		private const int INT_ForwardIconIdx = 1;
		private const int INT_SuspendIconIdx = 2;
		private const int INT_StopIconIdx = 3;

		/// <summary>
		/// Index into imLongList, the wider 21x16 strip used only for the accept-all row.
		/// </summary>
		private const int INT_CommitAllIconIdx = 0;

		private System.Windows.Forms.ImageList imLongList;
		private System.Windows.Forms.ImageList imList;
		private DevExpress.SolriNex.Core.ShortcutsHint keyHntCallReplacement;

		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Set by Init and used by every no-argument Show and Hide method; ClearFields resets it
		/// only during construction.
		/// </summary>
		private DevExpress.SolriNex.Core.TextView _ActiveView = null;
		private DevExpress.SolriNex.Core.TextDocument _ActiveDocument = null;

		private String _Title;
		/// <summary>
		/// Old text being replaced; an empty range means the location could not be found, which
		/// Init records in _PositionIsWrong.
		/// </summary>
		private DevExpress.SolriNex.StructuralParser.SourceRange _Range;
		private String _NewText;
		/// <summary>
		/// True when the replacement has already been applied: the old range is then framed instead
		/// of struck through, no preview hint is shown and the Replace button is disabled.
		/// </summary>
		private bool _TextWasChanged;
		/// <summary>
		/// 1-based index of the current replacement among _ReplacementsCount; together they drive
		/// the previous/next button states.
		/// </summary>
		private int _ReplacementNumber;
		private int _ReplacementsCount;
		private bool _ShowHint;
		private bool _PositionIsWrong;

		/// <summary>
		/// Filled by Suspend and read by Resume to rebuild _Range.
		/// </summary>
		private DevExpress.SolriNex.Core.EditPoint _SuspendStartPoint;
		private DevExpress.SolriNex.Core.EditPoint _SuspendEndPoint;

		/// <summary>
		/// Screen point of the last valid range start, or a fallback point on the IDE's screen;
		/// hints and the panel fall back to it when the range is empty.
		/// </summary>
		private Point _LastSelectorAppropriatePoint;
		/// <summary>
		/// Source position matching _LastSelectorAppropriatePoint, used by SaveSuspendPoints when
		/// the range itself is empty.
		/// </summary>
		private DevExpress.SolriNex.StructuralParser.SourcePoint _LastSelectorAppropriatePosition;

		/// <summary>
		/// Cursor offset from the control panel's top-left, kept across an UpdateUI so the mouse
		/// stays over the same button after the panel is rebuilt.
		/// </summary>
		private int _CursorXOffset;
		private int _CursorYOffset;
		/// <summary>
		/// Offset of the control panel from the replacement hint, refreshed when the panel moves
		/// and reused to move the panel along with the hint; -1 when either window is missing.
		/// </summary>
		private int _WindowsXOffset;
		private int _WindowsYOffset;

		/// <summary>
		/// Checked by DrawUI to decide whether the GDI sign is painted.
		/// </summary>
		private bool _SelectorSignIsVisible;
		private bool _ReplacementHintIsActive;
		/// <summary>
		/// Checked by DrawUI to decide whether the GDI arrow is painted.
		/// </summary>
		private bool _ReplacementArrowIsActive;
		/// <summary>
		/// Becomes true only after the panel reports LockFileHintActivated and false again on
		/// CheckOutHint_Dismissed; the check-out hint and the panel's Error state depend on it, and
		/// UpdateUI does not reset it.
		/// </summary>
		private bool _LockedFilesHintIsActive;

		/// <summary>
		/// Each BigHint pairs with one floating window and keeps it attached to the text view
		/// through StickToTextView until the window's Closed handler unsticks it.
		/// </summary>
		private BigHint _WrongLocationBigHint = null;
		private MessageHintBase _WrongLocationHint = null;
		private BigHint _ReplacementBigHint = null;
		private MessageHintBase _ReplacementHint = null;
		private TextChangeControlPanel _TextChangePanel = null;
		private BigHint _TextChangePanelBigHint = null;
		private LockFileHint _CheckOutHint = null;
		private BigHint _CheckOutBigHint = null;
		private ResumeDialog _ResumeDialog = null;

		/// <summary>
		/// One-shot timer: restarted on each replacement hint move and disabled on its first tick,
		/// so the arrow is redrawn once 300 ms after the last move.
		/// </summary>
		private System.Windows.Forms.Timer _ArrowTimer = null;
		/// <summary>
		/// Arrow adornment for the current hint; non-null means it is registered with the view,
		/// which ShowArrow checks to avoid adding a second one.
		/// </summary>
		private ChangeSelectorArrowAdornment _ArrowAdornment = null;

		/// <summary>
		/// Adornments reused across ShowSign calls; only one of them is in use at a time, chosen by
		/// _TextWasChanged.
		/// </summary>
		private StrikeThrough _StrikeThrough = null;
		private OldTextForDisplay _OldTextForDisplay = null;

		private Color _ReplacementFrameColor;
		private Color _ReplacementFonColor;
		private Color _CrossLineColor;
		private Color _ReplacementHintBorderColor;
		private Color _ReplacementHintBackgroundColor;
		private Color _ReplacementArrowColor;
		private int _ReplacementArrowRadius;

		/// <summary>
		/// Protected so a derived class overriding LoadUserInterfaceText can replace every piece of
		/// user-visible text.
		/// </summary>
		protected String _WrongLocationText;
		protected String _SourceControlTitle;
		protected String _LockedFilesTitle;
		protected String _CanNotBeCheckedOutMessage;
		protected String _CheckOutMessage;

		protected String _HintTitle;
		protected String _AcceptActionName;
		protected String _AcceptBehavior;
		protected String _AcceptAllActionName;
		protected String _AcceptAllBehavior;
		protected String _FocusPreviousActionName;
		protected String _FocusPreviousBehavior;
		protected String _FocusNextActionName;
		protected String _FocusNextBehavior;
		protected String _StopActionName;
		protected String _StopBehavior;
		protected String _SuspendActionName;
		protected String _SuspendBehavior;
		protected String _Key;
		protected String _Behavior;
		protected String _UndefinedText;
		protected String _OrText;

		/// <summary>
		/// Backing delegates for the public events; the On methods invoke them with fresh
		/// EventArgs.
		/// </summary>
		private EventHandler _Accepted;
		private EventHandler _AcceptedAll;
		private EventHandler _FocusedNext;
		private EventHandler _FocusedPrevious;
		private EventHandler _Cancelled;
		private EventHandler _Stopped;
		private EventHandler _Suspended;
		private EventHandler _Resumed;
		#endregion

		// **************************************
		#region Constructors & Destructors
		// **************************************
		public TextChangeSelectorUI(System.ComponentModel.IContainer container)
		{
			// Adding to the container makes the container's disposal reach this component.
			container.Add(this);
			// Order matters: the shortcuts hint must exist before LoadUserInterfaceText text is
			// copied into it by InitializeVariables, and _HintTitle must be loaded before
			// InitializeVariables copies it into _Title.
			InitializeComponent();
			LoadUserInterfaceText();
			InitializeVariables();
		}
		public TextChangeSelectorUI()
		{
			InitializeComponent();
			LoadUserInterfaceText();
			InitializeVariables();
		}
		/// <summary>
		/// Disposes only the designer container, which owns the two image lists and the shortcuts
		/// hint.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}
		#endregion

		// **************************************
		#region Component Designer generated code
		// **************************************
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(TextChangeSelectorUI));
			imLongList = new System.Windows.Forms.ImageList(components);
			imList = new System.Windows.Forms.ImageList(components);
			keyHntCallReplacement = new DevExpress.SolriNex.Core.ShortcutsHint(components);
			//
			// imLongList
			// 
			this.imLongList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
			this.imLongList.ImageSize = new System.Drawing.Size(21, 16);
			this.imLongList.ImageStream = (System.Windows.Forms.ImageListStreamer)(resources.GetObject("imLongList.ImageStream"));
			this.imLongList.TransparentColor = System.Drawing.Color.Lime;
			// 
			// imList
			// 
			this.imList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
			this.imList.ImageSize = new System.Drawing.Size(16, 16);
			this.imList.ImageStream = (System.Windows.Forms.ImageListStreamer)(resources.GetObject("imList.ImageStream"));
			this.imList.TransparentColor = System.Drawing.Color.Lime;
			//
			// keyHntCallReplacement
			//
			keyHntCallReplacement.AnimationSpeed = DevExpress.SolriNex.Core.AnimationSpeed.Medium;
			keyHntCallReplacement.Behavior = "Behavior";
			keyHntCallReplacement.FeatureDetail = null;
			keyHntCallReplacement.Key = "Key";
			keyHntCallReplacement.Title = "Replace this call";
			keyHntCallReplacement.UserGuidePage = null;
			keyHntCallReplacement.CalcIconSize += new DevExpress.SolriNex.Core.CalcIconSizeEventHandler(this.keyHntCallReplacement_CalcIconSize);
			keyHntCallReplacement.DrawIcon += new DevExpress.SolriNex.Core.DrawIconEventHandler(this.keyHntCallReplacement_DrawIcon);
		}
		#endregion

		/// <summary>
		/// Virtual and called from the constructor, so an override runs before the derived class's
		/// own constructor body; an override should set every field assigned here because the
		/// shortcut rows and _Title read them right after.
		/// </summary>
		protected virtual void LoadUserInterfaceText()
		{
			_WrongLocationText = "Location of this replacement was corrupted";
			_SourceControlTitle = "This file is under SourceControl";
			_LockedFilesTitle = "This file is Locked";
			_CanNotBeCheckedOutMessage   = "Changes will be made to the local copy and should be merged into version control at a later time.\r\n\r\nYou may also continue to wait until unavailable documents are checked-in by team members (or otherwise become available through version control)";
			_CheckOutMessage = "This document will be checked out";

			_AcceptActionName = "Text Replacer Accept";
			_AcceptAllActionName = "Text Replacer Accept All";
			_FocusPreviousActionName = "Text Replacer Show Previous";
			_FocusNextActionName = "Text Replacer Show Next";
			_StopActionName = "Text Replacer Stop";
			_SuspendActionName = "Text Replacer Suspend";

			_HintTitle = "Replace call";

			_AcceptBehavior = "Replace this call.";
			_AcceptAllBehavior = "Replace all calls.";
			_FocusPreviousBehavior = "Show previous call.";
			_FocusNextBehavior = "Show next call.";
			_StopBehavior = "Stop replace.";
			_SuspendBehavior = "Suspend replace.";
			_Key = "Key";
			_Behavior = "Behavior";
			_UndefinedText = "{undefined}";
			_OrText = " or ";
		}
		/// <summary>
		/// Drops references only; nothing is closed or disposed here, so it is only called from
		/// InitializeVariables during construction.
		/// </summary>
		private void ClearFields()
		{
			_ActiveView = null;
			_ActiveDocument = null;
			_Range = DevExpress.SolriNex.StructuralParser.SourceRange.Empty;
			_SuspendStartPoint = null;
			_SuspendEndPoint = null;
			_LastSelectorAppropriatePoint = Point.Empty;
			_LastSelectorAppropriatePosition = DevExpress.SolriNex.StructuralParser.SourcePoint.Empty;
			_WrongLocationBigHint = null;
			_WrongLocationHint = null;
			_ReplacementBigHint = null;
			_ReplacementHint = null;
			_TextChangePanel = null;
			_TextChangePanelBigHint = null;
			_CheckOutHint = null;
			_CheckOutBigHint = null;
			_ResumeDialog = null;
			_ArrowTimer = null;
		}

		// **************************************
		#region Private Methods
		// **************************************
		private void InitializeVariables()
		{
			// Starts from cleared references and then creates the BigHint holders and timer that
			// the rest of the class expects to be non-null.
			ClearFields();
			_Title = _HintTitle;
			_NewText = String.Empty;
			_TextWasChanged = false;
			_ReplacementNumber = 0;
			_ReplacementsCount = 0;
			// Shortcut hint is shown by default; callers switch it off through the ShowHint
			// property.
			_ShowHint = true;
			_PositionIsWrong = false;
			// Cursor and window offsets start at -1 and are recomputed before use.
			_CursorXOffset = -1;
			_CursorYOffset = -1;
			_WindowsXOffset = -1;
			_WindowsYOffset = -1;
			_SelectorSignIsVisible = true;
			_ReplacementHintIsActive = true;
			_ReplacementArrowIsActive = true;
			_LockedFilesHintIsActive = false;

			_WrongLocationBigHint = new BigHint();
			_ReplacementBigHint = new BigHint();
			_TextChangePanelBigHint = new BigHint();
			_CheckOutBigHint = new BigHint();

			// Created disabled; ReplacementHint_LocationChanged starts it and _ArrowTimer_Tick
			// disables it again.
			_ArrowTimer = new Timer();
			_ArrowTimer.Interval = 300;
			_ArrowTimer.Tick += new EventHandler(_ArrowTimer_Tick);
			_ArrowTimer.Enabled = false;

			_ReplacementArrowRadius = 30;
			_ReplacementArrowColor = Color.Blue;
			_ReplacementHintBorderColor = Color.DodgerBlue;
			_ReplacementHintBackgroundColor = Color.AliceBlue;
			_ReplacementFrameColor = Color.DodgerBlue;
			_ReplacementFonColor = Color.AliceBlue;
			_CrossLineColor = Color.Red;

			// Fills keyHntCallReplacement rows from the text just loaded, so the shortcut hint is
			// ready before the first UpdateUI.
			PrepareCallReplacementHint();
		}

		/// <summary>
		/// Returns false without touching any field when the view or its document is missing, which
		/// makes UpdateUI stop after everything was already hidden.
		/// </summary>
		private bool Init(TextView view , int replacementNumber, int replacementsCount, StructuralParser.SourceRange range, String newText, bool textWasChanged)
		{
			if (view == null || view.TextDocument == null) return false;

			_ActiveView = view;
			_ActiveDocument = view.TextDocument;

			// An empty range is the only signal of a lost location; both branches store the range
			// as given.
			_PositionIsWrong = (range.IsEmpty);

			if (_PositionIsWrong)
			{
				_Range = range;
			}
			else
			{
				_Range = range;
			}
			_NewText = newText;
			_TextWasChanged = textWasChanged;
			_ReplacementNumber = replacementNumber;
			_ReplacementsCount = replacementsCount;

			return true;
		}

		/// <summary>
		/// Prefers the live replacement hint position, so the public Location follows the hint when
		/// the user drags it; otherwise the saved point, which may be Point.Empty.
		/// </summary>
		protected System.Drawing.Point GetLocation()
		{
			if (ReplacementHintIsValid())
			{
				return ReplacementHint.Location;
			}
			else
			{
				return _LastSelectorAppropriatePoint;
			}
		}

		#region Sign operations
		// **************************************
		#region Utils
		// **************************************
		private int GetTotalSignHeight(TextView view, StructuralParser.SourceRange range, string newText)
		{
			// Height in pixels of old text plus preview plus gap. Example: a range 2 lines high,
			// LineHeight 16 and newText of 3 lines give 32 + 48 + 5 = 85.
			int sum = range.Height * view.LineHeight;
			if (newText != null && newText.Length > 0)
			{
				sum += SolriNex.StrUtil.CountLines(newText) * view.LineHeight;
			}
			sum += INT_ReplacementHintVertOffset;
			return sum;
		}
		/// <summary>
		/// Extends the range downward by as many whole lines as the sign height covers, so
		/// scrolling shows the preview too. Continuing the example: 85/16 = 5, so the range ends 5
		/// lines below its start line, clamped to the last line of the view and at that line's end.
		/// </summary>
		private StructuralParser.SourceRange GetTotalSignRange(TextView view, StructuralParser.SourceRange range, string newText)
		{
			if (view == null || range.IsEmpty) return DevExpress.SolriNex.StructuralParser.SourceRange.Empty;

			int sum = GetTotalSignHeight(view, range, newText);
			int k = sum/view.LineHeight;
			int lastLine = range.Start.Line + k;
			if (lastLine > view.Lines.Count - 1) lastLine = view.Lines.Count - 1;
			int lastColumn = 1;
			// If the line lookup throws, the error is logged and column 1 is used, so a range is
			// still returned.
			try
			{
				lastColumn = view.LengthOfLine(lastLine);
			}
			catch(Exception ex)
			{
				Log.SendError(String.Format("TextChangeSelector : active document does not have line {0}  {1}", lastLine, ex));
			}
			return new DevExpress.SolriNex.StructuralParser.SourceRange(range.Start, new DevExpress.SolriNex.StructuralParser.SourcePoint(lastLine, lastColumn));
		}
		// **************************************
		#endregion 

		// **************************************
		#region Sign visible state
		// **************************************
		private void MakeSignVisible(TextView view, StructuralParser.SourceRange range, string newText)
		{
			// Resets horizontal scrolling to 0 before asking the view to show the full sign range,
			// so the left edge of the old text is in view.
			if (view == null || range.IsEmpty) return;
			StructuralParser.SourceRange totalRange = GetTotalSignRange(view, range, newText);
			if (totalRange.IsEmpty) return;
			view.HorizontalScrollPosition = 0;
			view.ShowText(totalRange);
		}
		private void MakeSignVisibleIfNeeded(TextView view, StructuralParser.SourceRange range, string newText)
		{
			if (view == null || range.IsEmpty) return;
			// Scrolls only when both the first and the last line of the range are inside collapsed
			// regions; otherwise the view is left where it is.
			if (view.Lines.InCollapsedRegion(range.Start.Line) && view.Lines.InCollapsedRegion(range.End.Line))
			{
				MakeSignVisible(view, range, newText);
			}
		}
		/// <summary>
		/// Sets the paint flag and invalidates the range on GDI views so the next paint calls
		/// DrawUI; other views are not invalidated here.
		/// </summary>
		private void ShowSign(TextView view, StructuralParser.SourceRange range)
		{
			if (view == null || range.IsEmpty) return;
			_SelectorSignIsVisible = true;
			if (view is IGdiTextView)
			{
				((IGdiTextView)view).Invalidate(range);
			}
		}
		/// <summary>
		/// Only clears the flag that DrawUI checks; nothing is invalidated here.
		/// </summary>
		private void HideSign(TextView view, StructuralParser.SourceRange range)
		{
			if (view == null || range.IsEmpty) return;
			_SelectorSignIsVisible = false;
		}
		private void RePaintSign(TextView view, StructuralParser.SourceRange range)
		{
			HideSign(view, range);
			ShowSign(view, range);
		}
		// **************************************
		#endregion

		// **************************************
		#region Drawing operations
		// **************************************
		private void DrawStrikeThrough(TextView view, StructuralParser.SourcePoint startPoint, StructuralParser.SourcePoint endPoint)
		{
			// Paints directly on the GDI view's Graphics, so this is meant to run inside a paint
			// pass; non-GDI views are skipped.
			IGdiTextView gdiView = view as IGdiTextView;
			if (gdiView == null) return;
			StructuralParser.SourceRange range = new StructuralParser.SourceRange(startPoint, endPoint);
			using (GdiStrikeThrough strikeThrough = new GdiStrikeThrough())
			{
				// Red cross line at alpha 100 so the old text stays readable underneath.
				Brush brush = new SolidBrush(Color.FromArgb(100, _CrossLineColor));
				strikeThrough.Paint(gdiView.Graphics, view, range, brush);
				brush.Dispose();
			}
		}
		private void DrawOldTextForReplace(TextView view, StructuralParser.SourceRange range)
		{
			if (view == null || range.IsEmpty) return;
			DrawStrikeThrough(view, range.Start, range.End);
		}
		/// <summary>
		/// Frames and tints the already-changed text instead of striking it through; the rectangle
		/// covers the widest extent of the range as computed by the shared graphics helper.
		/// </summary>
		private void DrawOldTextForDisplay(TextView view, StructuralParser.SourceRange range)
		{
			IGdiTextView gdiView = view as IGdiTextView;
			if (gdiView == null || range.IsEmpty) return;
			Rectangle selectionRect1 = SolriNex.Graphics.GetRectangleFromMaxRange(view, range);
			using (Brush brush = new SolidBrush(Color.FromArgb(INT_FillOpacity, _ReplacementFonColor)))
			{
				gdiView.Graphics.FillRectangle(brush, selectionRect1);
			}
			using (Pen pen = new Pen(_ReplacementFrameColor, INT_DefaultFrameLineWidth))
			{
				gdiView.Graphics.DrawRectangle(pen, selectionRect1);
			}
		}
		/// <summary>
		/// Called from DrawUI on each paint; the choice between frame and strike-through follows
		/// _TextWasChanged at paint time.
		/// </summary>
		private void DrawSign(TextView view, StructuralParser.SourceRange range, string newText)
		{
			MakeSignVisibleIfNeeded(view, range, newText);
			if (_TextWasChanged)
			{
				DrawOldTextForDisplay(view, range);
			}
			else
			{
				DrawOldTextForReplace(view, range);
			}
		}
		/// <summary>
		/// Scrolls unconditionally, unlike DrawSign which scrolls only for collapsed text, and then
		/// marks the sign visible.
		/// </summary>
		private void ActivateSign(TextView view, StructuralParser.SourceRange range, String newText)
		{
			if (view == null || range.IsEmpty) return;
			MakeSignVisible(view, range, newText);
			ShowSign(view, range);
		}
		// **************************************
		#endregion 
		#endregion

		#region Arrow operations
		// **************************************
		#region Utils
		// **************************************
		private bool BezierPointsAreValid(Point[] bezierPoints)
		{
			// A Bezier needs exactly the four points DrawBezier reads; any negative coordinate
			// rejects the whole curve, so no arrow is drawn or invalidated when an endpoint lies
			// above or left of the view origin.
			if (bezierPoints == null) return false;
			if (bezierPoints.Length < 4) return false;
			for (int i=0; i<bezierPoints.Length; i++)
			{
				if (bezierPoints[i].X < 0 || bezierPoints[i].Y < 0)
				{
					return false;
				}
			}
			return true;
		}
		/// <summary>
		/// Bounding box of all control points padded by 2 pixels on each side. Example: points
		/// (10,20), (5,30), (40,25), (50,60) give min (5,20), max (50,60) and Rectangle(3, 18, 49,
		/// 44).
		/// </summary>
		private Rectangle GetArrowBounds(Point[] points)
		{
			if (!BezierPointsAreValid(points)) return Rectangle.Empty;
			int x1 = points[0].X;
			int y1 = points[0].Y;
			int x2 = points[0].X;
			int y2 = points[0].Y;
			for (int i=0; i<points.Length; i++)
			{
				if (points[i].X < x1)
				{
					x1 = points[i].X;
				}
				if (points[i].Y < y1)
				{
					y1 = points[i].Y;
				}
				if (points[i].X > x2)
				{
					x2 = points[i].X;
				}
				if (points[i].Y > y2)
				{
					y2 = points[i].Y;
				}
			}
			// Returns Rectangle.Empty for invalid points, which ActivateReplacementArrow treats as
			// a signal to invalidate the whole view.
			return new Rectangle(x1-2, y1-2, x2-x1+4, y2-y1+4);
		}
		/// <summary>
		/// Связывает Hint с блоком вызовом
		/// </summary>
		private void GetArrowTopBottom(TextView view, out Point startPoint, out Point endPoint)
		{
			// Both points start empty so a missing view or a failure below leaves values that
			// later IsEmpty checks reject. The start is the hint's top-left in client coordinates
			// moved 1 pixel left and half the hint height down; the end is the range start moved 1
			// pixel left and half a line down.
			startPoint = Point.Empty;
			endPoint = Point.Empty;
			if (view == null) return;
			try
			{
				startPoint = view.ToClientPoint(_ReplacementHint.Location);
				startPoint.Offset(-1, _ReplacementHint.Height/2);
				endPoint = view.GetPoint(_Range.Start);
				endPoint.Offset(-1, view.LineHeight/2);
			}
			catch(Exception ex)
			{
				Log.SendException("TextChangeSelectorUI", ex);
			}
		}
		private Point[] CalculateBezierPoints(TextView view, Point startPoint, Point endPoint)
		{
			// A point at (0,0) is also Point.Empty, so an endpoint exactly at the view origin
			// cancels the arrow.
			if (view == null || startPoint.IsEmpty || endPoint.IsEmpty) return null;
			int offsetY = endPoint.Y - startPoint.Y;
			int offsetX = endPoint.X - startPoint.X;
			// Default curve bows left of the hint by up to _ReplacementArrowRadius. Example:
			// radius 30, start (200,100), end (50,200) give control points (185,100) and
			// (170,125).
			Point last1 = new Point(startPoint.X - _ReplacementArrowRadius/2, startPoint.Y);
			Point last2 = new Point(startPoint.X - _ReplacementArrowRadius, startPoint.Y + offsetY/4);
			// When start and end are less than one line apart vertically, the control points
			// instead sit 30% and 60% of the way across and twice the vertical gap down, so the
			// curve stays visible. Example: start (200,100), end (50,110), LineHeight 16 give
			// (155,120) and (110,120).
			if (Math.Abs(offsetY) < view.LineHeight)
			{
				last1 = new Point(startPoint.X + (int)(offsetX*0.3), startPoint.Y + 2*offsetY);
				last2 = new Point(startPoint.X + (int)(offsetX*0.6), startPoint.Y + 2*offsetY);
			}
			Point[] points = new Point[4];
			points[0] = startPoint;
			points[1] = last1;
			points[2] = last2;
			points[3] = endPoint;
			return points;
		}
		private Pen GetArrowPen()
		{
			// Filled arrow head 3 wide and 4 high at the end of the curve, which is the code end
			// of the arrow.
			AdjustableArrowCap cap = new AdjustableArrowCap(3, 4, true);
			Pen pen = new Pen(_ReplacementArrowColor);
			pen.CustomEndCap = cap;
			return pen;
		}
		// **************************************
		#endregion

		// **************************************
		#region Drawing operations
		// **************************************
		private void DrawBezier(Graphics gr, Pen pen, Point[] bezierPoints)
		{
			if (gr == null || pen == null || bezierPoints == null || !BezierPointsAreValid(bezierPoints)) return;
			// Antialiasing is switched on only for this curve, and the caller's smoothing mode is
			// restored even if drawing throws, because the Graphics belongs to the editor paint.
			SmoothingMode save = gr.SmoothingMode;
			try
			{
				gr.SmoothingMode = SmoothingMode.AntiAlias ;
				gr.DrawBezier(pen, bezierPoints[0], bezierPoints[1], bezierPoints[2], bezierPoints[3]);
			}
			finally
			{
				gr.SmoothingMode = save ;
			}
		}
		/// <summary>
		/// Recomputes both endpoints from the current hint and range on every paint, so the GDI
		/// arrow follows the hint without keeping state.
		/// </summary>
		public void DrawReplacementArrow(TextView view)
		{
			Point startPoint;
			Point endPoint;
			GetArrowTopBottom(view, out startPoint, out endPoint);
			DrawReplacementArrow(view, startPoint, endPoint);
		}
		private void DrawReplacementArrow(TextView view, Point startPoint, Point endPoint)
		{
			IGdiTextView gdiView = view as IGdiTextView;
			// Also returns when no endpoints are known, so with no replacement hint nothing is
			// drawn.
			if (gdiView == null || startPoint.IsEmpty || endPoint.IsEmpty) return;
			Pen pen = GetArrowPen();
			Point[] bezierPoints = CalculateBezierPoints(view, startPoint, endPoint);
			DrawBezier(gdiView.Graphics, pen, bezierPoints);
		}
		// **************************************
		#endregion

		// **************************************
		#region Activation/Deactivation
		// **************************************
		private void HideReplacementArrow(TextView view)
		{
			// Clears the paint flag and repaints the whole view so the old arrow is erased.
			if (view == null) return;
			_ReplacementArrowIsActive = false;
			view.Invalidate();
		}
		/// <summary>
		/// Invalidates only the arrow's bounding box when it is valid, otherwise the whole view, so
		/// the next paint draws the arrow at its new position.
		/// </summary>
		private void ActivateReplacementArrow(TextView view, Point startPoint, Point endPoint)
		{
			IGdiTextView gdiView = view as IGdiTextView;
			if (gdiView == null) return;

			_ReplacementArrowIsActive = true;
			Point[] bezierPoints = CalculateBezierPoints(view, startPoint, endPoint);
			Rectangle bounds = GetArrowBounds(bezierPoints);
			if (bounds.IsEmpty)
			{
				view.Invalidate();
				return;
			}
			gdiView.Invalidate(bounds);
		}
		/// <summary>
		/// Adornment-based views get a new adornment because the existing one was built with fixed
		/// endpoints; GDI views are erased and, while the hint is active, invalidated again around
		/// the new curve.
		/// </summary>
		private void RefreshReplacementArrow(TextView view)
		{
			if (!(view is IGdiTextView))
			{
				HideArrow();
				ShowArrow();
			}
			else
			{
				HideReplacementArrow(view);
				if (_ReplacementHintIsActive)
				{
					Point startPoint;
					Point endPoint;
					GetArrowTopBottom(view, out startPoint, out endPoint);
					ActivateReplacementArrow(view, startPoint, endPoint);
				}
			}
		}
		// **************************************
		#endregion
		#endregion
		
		// **************************************
		#region UI main operations
		// **************************************
		#region Activation/Deactivation
		// **************************************
		private void ShowArrowAndSign()
		{
			// Adornment path; it runs after ShowSelector in UpdateUI because ShowArrow needs the
			// replacement hint to exist and be visible.
			ShowSign();
			ShowArrow();
		}
		private void ShowSign()
		{
			// Empty new text shows no adornment at all, even when the range is valid.
			if (_ActiveView == null || _Range.IsEmpty || String.IsNullOrEmpty(_NewText)) return;
			MakeSignVisibleIfNeeded(_ActiveView, _Range, _NewText);
			if (_TextWasChanged)
			{
				// The adornment objects are reused; only their range is updated before they are
				// attached to the current view.
				if (_OldTextForDisplay == null)
				{
					_OldTextForDisplay = new OldTextForDisplay();
				}
				_OldTextForDisplay.Range = _Range;
				_OldTextForDisplay.Add(_ActiveView);
			}
			else
			{
				if (_StrikeThrough == null)
				{
					_StrikeThrough = new StrikeThrough();
				}
				_StrikeThrough.Range = _Range;
				_StrikeThrough.Add(_ActiveView);
			}
		}
		private void ShowArrow()
		{
			// Needs a visible replacement hint and adds at most one arrow adornment; HideArrow
			// must run first to move it.
			if (_ActiveView == null || _ReplacementHint == null || _ArrowAdornment != null) return;
			if (!_ReplacementHint.Visible) return;
			// Same endpoint rules as GetArrowTopBottom, converted to the platform Point type the
			// adornment expects.
			Point right1 = _ActiveView.ToClientPoint(_ReplacementHint.Location);
			right1.Offset(-1, _ReplacementHint.Height/2);
			Point left1 = _ActiveView.GetPoint(_Range.Start);
			left1.Offset(-1, _ActiveView.LineHeight/2);
			_ArrowAdornment = 
				new ChangeSelectorArrowAdornment(
					_ActiveView, 
					new DevExpress.ZenmeRix.Platform.Drawing.Point(right1.X, right1.Y),
					new DevExpress.ZenmeRix.Platform.Drawing.Point(left1.X, left1.Y));
			// Registered under the "CR_Editor" key; HideArrow removes the same instance and clears
			// the field so ShowArrow can add a new one.
			_ActiveView.AddAdornment("CR_Editor", _ArrowAdornment);
		}
		private void HideArrowAndSign()
		{
			HideSign();
			HideArrow();
		}
		private void HideArrow()
		{
			if (_ActiveView == null || _ArrowAdornment == null) return;
			_ActiveView.RemoveAdornment(_ArrowAdornment);
			_ArrowAdornment = null;
		}
		/// <summary>
		/// Detaches whichever adornment is present and drops both, so the next ShowSign creates
		/// fresh ones.
		/// </summary>
		private void HideSign()
		{
			if (_StrikeThrough != null)
			{
				_StrikeThrough.Remove();
			}
			_StrikeThrough = null;	
			if (_OldTextForDisplay != null)
			{
				_OldTextForDisplay.Remove();
			}
			_OldTextForDisplay = null;	
		}
		/// <summary>
		/// Lazily creates a new hint whenever the old one was closed or disposed, so reading this
		/// property after a close reopens a window; Hide and Close methods use the field directly
		/// to avoid that.
		/// </summary>
		private MessageHintBase WrongLocationHint
		{
			get 
			{
				if (!WrongLocationHintIsValid())
				{
					_WrongLocationHint = RequestNewWrongLocationHint();
				}
				return _WrongLocationHint;
			}
		}
		private MessageHintBase RequestNewWrongLocationHint()
		{
			MessageHintBase hint = new MessageHintBase();
			hint.Closed += new EventHandler(WrongLocationHint_Closed);
			return hint;
		}
		private bool WrongLocationHintIsValid()
		{
			return _WrongLocationHint != null && !_WrongLocationHint.IsDisposed;
		}
		private Point GetBestWrongLocationHintLocation()
		{
			return _LastSelectorAppropriatePoint;
		}
		private void PrepareWrongLocationHint()
		{
			// Each access goes through the property, so the hint is created here if needed before
			// it is styled and laid out.
			WrongLocationHint.ShadowSize = 2;
			WrongLocationHint.Text = _WrongLocationText;
			WrongLocationHint.Font = new Font(SolriNex.Hints.Settings.KeyFontName, SolriNex.Hints.Settings.KeyFontSize, SolriNex.Hints.Settings.KeyFontStyle);
			WrongLocationHint.ForeColor = SolriNex.Hints.Settings.KeyTextColor;
			WrongLocationHint.BorderColor = _ReplacementHintBorderColor;
			WrongLocationHint.BackColor = _ReplacementHintBackgroundColor;
			WrongLocationHint.HasBorder = true;
			WrongLocationHint.HasShadow = true;
			WrongLocationHint.BestLayout();
		}
		private void DisplayWrongLocationHint()
		{
			// The saved point is the only anchor for this hint; when it is Point.Empty nothing is
			// shown.
			Point location = GetBestWrongLocationHintLocation();
			if (location.IsEmpty)
			{
				return;
			}
			PrepareWrongLocationHint();
			WrongLocationHint.Location = location;
			// Attaches the hint to the active view through its BigHint so it stays with the view
			// until the Closed handler unsticks it.
			_WrongLocationBigHint.StickToTextView(WrongLocationHint, _ActiveView, location);
		}
		private void HideWrongLocationHint()
		{
			if (WrongLocationHintIsValid())
			{
				_WrongLocationHint.Hide();
			}
		}
		/// <summary>
		/// Hides first, then closes only if still valid; the Closed handler clears the field and
		/// unsticks the hint.
		/// </summary>
		private void CloseWrongLocationHint()
		{
			HideWrongLocationHint();
			if (WrongLocationHintIsValid())
			{
				_WrongLocationHint.Close();
			}
		}
		private void WrongLocationHint_Closed(object sender, EventArgs e)
		{
			_WrongLocationBigHint.UnstickFromTextView();
			_WrongLocationHint = null;
		}
		/// <summary>
		/// Visibility, close and move events of the replacement hint all feed back into the arrow,
		/// and moves also drag the control panel.
		/// </summary>
		private MessageHintBase RequestNewReplacementHint()
		{
			MessageHintBase hint = new MessageHintBase();
			hint.VisibleChanged += new EventHandler(ReplacementHint_VisibleChanged);
			hint.Closed += new EventHandler(ReplacementHint_Closed);
			hint.LocationChanged += new EventHandler(ReplacementHint_LocationChanged);
			return hint;
		}
		private bool ReplacementHintIsValid()
		{
			return _ReplacementHint != null && !_ReplacementHint.IsDisposed;
		}
		private Point CorrectLocationInView(Point location, TextView view)
		{
			if (location == Point.Empty || view == null) return location;
			if (location.X < 0)
			{
				location.X = 0;
			}
			if (location.Y < 0)
			{
				location.Y = 0;
			}
			return location;
		}
		/// <summary>
		/// Places the preview just below the old text. Example: range start at client (40,100),
		/// logical height 2, LineHeight 16 give (40, 137) before conversion to screen coordinates.
		/// </summary>
		private Point GetBestReplacementHintLocation(TextView view, StructuralParser.SourceRange range)
		{
			if (view == null || range.IsEmpty) return Point.Empty;
			Point point = view.GetPoint(range.Start);
			int rangeIdx = range.LogicalRange.Height*view.LineHeight;
			point.Offset(0, rangeIdx + INT_ReplacementHintVertOffset);
			return view.ToScreenPoint(point);
		}
		/// <summary>
		/// The expansion helper works on the local copy through ref, so _NewText keeps the raw
		/// text.
		/// </summary>
		private void PrepareReplacementHint(TextView view, String newText, Point location)
		{
			ReplacementHint.Font = SolriNex.VSSettings.Font;
			TextExpansionPreviewHelper.ExpandTextForPreview(ref newText);
			ReplacementHint.Text = newText;
			ReplacementHint.ShadowSize = 2;
			ReplacementHint.HasBorder = true;
			ReplacementHint.HasShadow = true;
			ReplacementHint.BorderColor = _ReplacementHintBorderColor;
			ReplacementHint.BackColor = _ReplacementHintBackgroundColor;
			ReplacementHint.Location = location;
			const int INT_ReplacementHintRightOffset = 10;
			if (view != null)
			{
				// Stretches the hint to the view's right edge less 10 pixels. Example: view width
				// 800 and location X 120 give width 670.
				ReplacementHint.Width = view.Width - INT_ReplacementHintRightOffset - location.X;
			}
			ReplacementHint.BestLayout();
		}
		private void DisplayReplacementHint(TextView view, StructuralParser.SourceRange range, String newText)
		{
			// An empty or null replacement text shows no preview at all.
			if (view == null || range.IsEmpty || newText == null || newText == String.Empty) return;
			Point location = GetBestReplacementHintLocation(view, range);
			if (location == Point.Empty)
			{
				return;
			}
			PrepareReplacementHint(view, newText, location);
			_ReplacementBigHint.StickToTextView(ReplacementHint, view, location);
		}
		private void HideReplacementHint()
		{
			if (ReplacementHintIsValid())
			{
				_ReplacementHint.Hide();
			}
		}
		private void CloseReplacementHint()
		{
			HideReplacementHint();
			if (ReplacementHintIsValid())
			{
				_ReplacementHint.Close();
			}
		}
		/// <summary>
		/// Marks the hint inactive before refreshing so the arrow is erased rather than redrawn.
		/// </summary>
		private void ReplacementHint_Closed(object sender, EventArgs e)
		{
			_ReplacementBigHint.UnstickFromTextView();
			_ReplacementHint = null;
			_ReplacementHintIsActive = false;
			RefreshReplacementArrow(_ActiveView);
		}
		private void ReplacementHint_VisibleChanged(object sender, EventArgs e)
		{
			// Active only while a live hint is visible, so hiding the hint also removes the arrow.
			_ReplacementHintIsActive = ReplacementHintIsValid() && _ReplacementHint.Visible;
			RefreshReplacementArrow(_ActiveView);
		}
		/// <summary>
		/// Moves the panel by the stored offsets, redraws the arrow now and restarts the one-shot
		/// timer so it is redrawn once more after the move settles.
		/// </summary>
		private void ReplacementHint_LocationChanged(object sender, EventArgs e)
		{
			CorrectTextChangePanelLocation();
			_ArrowTimer.Enabled = false;
			RefreshReplacementArrow(_ActiveView);
			_ArrowTimer.Start();
		}
		private MessageHintBase ReplacementHint
		{
			get 
			{
				if (!ReplacementHintIsValid())
				{
					_ReplacementHint = RequestNewReplacementHint();
				}
				return _ReplacementHint;
			}
		}
		private void _ArrowTimer_Tick(object sender, EventArgs e)
		{
			_ArrowTimer.Enabled = false;
			RefreshReplacementArrow(_ActiveView);
		}
		private void CorrectTextChangePanelLocation()
		{
			// Uses _WindowsXOffset and _WindowsYOffset as they are, including -1 when they were
			// never measured.
			if (!ReplacementHintIsValid()) return;
			TextChangePanel.Location = new Point(_ReplacementHint.Location.X + _WindowsXOffset, _ReplacementHint.Location.Y + _WindowsYOffset);
		}
		/// <summary>
		/// Override to supply a different panel; the event wiring in RequestNewTextChangePanel is
		/// applied to whatever it returns.
		/// </summary>
		protected virtual TextChangeControlPanel CreateTextChangeControlPanel()
		{
			return new TextChangeControlPanel();
		}
		private TextChangeControlPanel RequestNewTextChangePanel()
		{
			TextChangeControlPanel textChangePanel = CreateTextChangeControlPanel();
			// The panel gets the count and the number when created; the progress bar is not
			// advanced by the panel itself.
			textChangePanel.SetValues(_ReplacementsCount, _ReplacementNumber);
			textChangePanel.AutoChangeProgressBar = false;
			textChangePanel.Commited += new EventHandler(TextChangePanel_Commited);
			textChangePanel.AllCommited += new EventHandler(TextChangePanel_AllCommited);
			textChangePanel.FocusNextCall += new EventHandler(TextChangePanel_FocusNextCall);
			textChangePanel.FocusPreviousCall += new EventHandler(TextChangePanel_FocusPreviousCall);
			textChangePanel.Stopped += new EventHandler(TextChangePanel_Stopped);
			textChangePanel.Suspended += new EventHandler(TextChangePanel_Suspended);
			textChangePanel.Closed += new EventHandler(TextChangePanel_Closed);
			textChangePanel.LocationChanged += new EventHandler(TextChangePanel_LocationChanged);
			textChangePanel.LockFileHintActivated += new EventHandler(TextChangePanel_LockFileHintActivated);
			return textChangePanel;
		}
		private bool TextChangePanelIsValid()
		{
			return _TextChangePanel != null && !_TextChangePanel.IsDisposed;
		}
		/// <summary>
		/// Checks only the Y coordinate against the view's Bounds; X is not tested.
		/// </summary>
		private bool IsVerticallyVisible(TextView view, Point point)
		{
			if (view == null || point.IsEmpty) return false;
			Rectangle viewRect = view.Bounds;
			return point.Y >= viewRect.Top && point.Y <= viewRect.Bottom;
		}
		/// <summary>
		/// Puts the panel above the range start, leaving one line and 8 pixels between them.
		/// Without a range it goes below the wrong-location hint at the saved point.
		/// </summary>
		private Point GetBestTextChangePanelUpLocation(TextView view, StructuralParser.SourceRange range, string newText)
		{
			Point location = Point.Empty;
			if (view == null) return location;
			const int vertSpaceItervalBetweenBalloons = 8;
			if (!range.Start.IsEmpty)
			{
				location = view.GetPoint(range.Start);
				location = view.ToScreenPoint(location);
				location.Offset(0, -vertSpaceItervalBetweenBalloons - view.LineHeight - TextChangeControlPanel.DefaultHeight);
			}
			else
			{
				location = _LastSelectorAppropriatePoint;
				if (WrongLocationHintIsValid())
				{
					location.Offset(0, WrongLocationHint.Height + vertSpaceItervalBetweenBalloons);
				}
			}
			return location;
		}
		/// <summary>
		/// Prefers a spot 8 pixels under the replacement hint, then under the old text, then under
		/// the wrong-location hint; when none apply the saved point is used as it is.
		/// </summary>
		private Point GetBestTextChangePanelDownLocation(TextView view, StructuralParser.SourceRange range, string newText)
		{
			Point location = Point.Empty;
			if (view == null) return location;
			const int vertSpaceItervalBetweenBalloons = 8;
			if (ReplacementHintIsValid())
			{
				location = _ReplacementHint.Location;
				location.Offset(0, ReplacementHint.Height + vertSpaceItervalBetweenBalloons);
			}
			else if (!range.Start.IsEmpty)
			{
				location = view.GetPoint(range.Start);
				int height = range.LogicalRange.Height*view.LineHeight;
				location.Offset(0, height + vertSpaceItervalBetweenBalloons);
				location = view.ToScreenPoint(location);
			}
			else
			{
				location = _LastSelectorAppropriatePoint;
				if (WrongLocationHintIsValid())
				{
					location.Offset(0, WrongLocationHint.Height + vertSpaceItervalBetweenBalloons);
				}
			}
			return location;
		}
		/// <summary>
		/// Tries below first and falls back to above only when below is outside the view's vertical
		/// extent and the upper spot is known.
		/// </summary>
		private Point GetBestTextChangePanelLocation(TextView view, StructuralParser.SourceRange range, string newText)
		{
			Point location = GetBestTextChangePanelDownLocation(view, range, newText);
			if (!IsVerticallyVisible(view, location))
			{
				Point location2 = GetBestTextChangePanelUpLocation(view, range, newText);
				if (!location2.IsEmpty)
				{
					location = location2;
				}
			}
			return location;
		}
		/// <summary>
		/// Example: replacement 1 of 3 disables Previous and enables Next; replacement 3 of 3
		/// enables Previous and disables Next. Replace is disabled whenever the text was already
		/// changed.
		/// </summary>
		private void ResreshTextChangePanelButtons()
		{
			if (_ReplacementNumber <= 1)
			{
				TextChangePanel.SetButtonState(ControlButton.PrevCall, ButtonState.Disabled);
			}
			else
			{
				TextChangePanel.SetButtonState(ControlButton.PrevCall, ButtonState.Normal);
			}
			if (_ReplacementNumber >= _ReplacementsCount)
			{
				TextChangePanel.SetButtonState(ControlButton.NextCall, ButtonState.Disabled);
			}
			else
			{
				TextChangePanel.SetButtonState(ControlButton.NextCall, ButtonState.Normal);
			}
			if (_TextWasChanged)
			{
				TextChangePanel.SetButtonState(ControlButton.Replace, ButtonState.Disabled);
			}
			else
			{
				TextChangePanel.SetButtonState(ControlButton.Replace, ButtonState.Normal);
			}
		}
		/// <summary>
		/// The panel is Normal unless its document is under source control and cannot be checked
		/// out; then it shows Error while the locked-files hint is active and ErrorWithIcon
		/// otherwise.
		/// </summary>
		private void SetTextChangePanelState(TextDocument document)
		{
			if (!TextChangePanelIsValid() || document == null) return;
			TextChangePanel.PanelState = TextChangePanelState.Normal;
			if (document == null) return;
			if (SCCUtils.DocumentIsUnderSourceControl(document))
			{
				if (!SCCUtils.GetDocumentCheckOutAbility(document))
				{
					if (_LockedFilesHintIsActive)
					{
						TextChangePanel.PanelState = TextChangePanelState.Error;
					}
					else
					{
						TextChangePanel.PanelState = TextChangePanelState.ErrorWithIcon;
					}
				}
			}
		}
		/// <summary>
		/// Any failure while placing or configuring the panel is logged and the panel is left as it
		/// is, so the rest of ShowSelector still runs.
		/// </summary>
		private void DisplayTextChangePanel(TextView view, TextDocument document, StructuralParser.SourceRange range, string newText)
		{
			try
			{
				Point location = GetBestTextChangePanelLocation(view, range, newText);
				TextChangePanel.Location = location;
				ResreshTextChangePanelButtons();
				SetTextChangePanelState(document);
				_TextChangePanelBigHint.StickToTextView(TextChangePanel, view, location);
			}
			catch(Exception ex)
			{
				Log.SendException("TextChangePanel : Can not be activated due to exception", ex);
			}
		}
		private void HideTextChangePanel()
		{
			if (TextChangePanelIsValid())
			{
				_TextChangePanel.Hide();
			}
		}
		private void CloseTextChangePanel()
		{
			HideTextChangePanel();
			if (TextChangePanelIsValid())
			{
				_TextChangePanel.Close();
			}
		}
		/// <summary>
		/// Recorded whenever the panel moves, so a panel dragged by the user keeps its new distance
		/// from the hint when the hint moves later.
		/// </summary>
		private void CalculateWindowRelations()
		{
			if (!TextChangePanelIsValid() || !ReplacementHintIsValid())
			{
				_WindowsXOffset = -1;
				_WindowsYOffset = -1;
				return;
			}
			_WindowsXOffset = _TextChangePanel.Location.X - ReplacementHint.Location.X;
			_WindowsYOffset = _TextChangePanel.Location.Y - ReplacementHint.Location.Y;
		}
		/// <summary>
		/// Clearing the field lets the TextChangePanel property build a fresh panel with the
		/// current count and number on next access.
		/// </summary>
		private void TextChangePanel_Closed(object sender, EventArgs e)
		{	
			_TextChangePanelBigHint.UnstickFromTextView();
			_TextChangePanel = null;
		}
		private void TextChangePanel_LocationChanged(object sender, EventArgs e)
		{
			CalculateWindowRelations();
		}
		private void TextChangePanel_Commited(object sender, EventArgs e)
		{
			OnAccept();
		}
		private void TextChangePanel_AllCommited(object sender, EventArgs e)
		{
			OnAcceptAll();
		}
		private void TextChangePanel_FocusNextCall(object sender, EventArgs e)
		{
			OnFocusNext();
		}
		private void TextChangePanel_FocusPreviousCall(object sender, EventArgs e)
		{
			OnFocusPrevious();
		}
		/// <summary>
		/// The panel's stop button raises Cancelled; Stopped is not raised from here.
		/// </summary>
		private void TextChangePanel_Stopped(object sender, EventArgs e)
		{
			OnCancel();
		}
		private void TextChangePanel_Suspended(object sender, EventArgs e)
		{
			OnSuspend();
		}
		/// <summary>
		/// Switches the panel to its Error state and shows the check-out hint unless one is already
		/// open.
		/// </summary>
		private void TextChangePanel_LockFileHintActivated(object sender, EventArgs e)
		{
			_LockedFilesHintIsActive = true;
			if (TextChangePanelIsValid())
			{
				SetTextChangePanelState(_ActiveDocument);
			}
			if (!CheckOutHintIsValid())
			{
				DisplayCheckOutInfoIfNeeded(_ActiveView, _ActiveDocument, _Range, _NewText);
			}
		}
		/// <summary>
		/// Same lazy pattern as the hints: a closed or disposed panel is replaced by a new one on
		/// next read.
		/// </summary>
		private TextChangeControlPanel TextChangePanel
		{
			get 
			{
				if (!TextChangePanelIsValid())
				{
					_TextChangePanel = RequestNewTextChangePanel();
				}
				return _TextChangePanel;
			}
		}
		private LockFileHint RequestNewCheckOutHint()
		{
			LockFileHint checkOutHint = new LockFileHint();
			checkOutHint.Closed += new EventHandler(CheckOutHint_Closed);
			checkOutHint.Dismissed += new EventHandler(CheckOutHint_Dismissed);
			return checkOutHint;
		}
		private bool CheckOutHintIsValid()
		{
			return _CheckOutHint != null && !_CheckOutHint.IsDisposed;
		}
		/// <summary>
		/// False until the panel has activated the locked-files hint, so the check-out hint never
		/// appears during the first ShowSelector.
		/// </summary>
		private bool NeedDisplayCheckOutHint(TextDocument document)
		{
			if (!_LockedFilesHintIsActive)
			{
				return false;
			}
			if (document == null)
			{
				return false;
			}
			return SCCUtils.DocumentIsUnderSourceControl(document) && !SCCUtils.GetDocumentCheckOutAbility(document);
		}
		/// <summary>
		/// Places the hint to the right of the control panel: the live panel's position and width
		/// when it exists, otherwise the computed panel spot and its default width, plus an 8 pixel
		/// gap.
		/// </summary>
		private Point GetBestCheckOutHintLocation(TextView view, StructuralParser.SourceRange range, string newText)
		{
			Point location = Point.Empty;
			if (_ActiveView == null) return location;
			location = GetBestTextChangePanelLocation(view, range, newText);
			if (TextChangePanelIsValid())
			{
				location = _TextChangePanel.Location;
			}
			if (location.IsEmpty) return location;
			const int vertSpaceItervalBetweenBalloons = 8;
			int indent = TextChangeControlPanel.DefaultWidth + vertSpaceItervalBetweenBalloons;
			if (TextChangePanelIsValid())
			{
				indent = _TextChangePanel.Width + vertSpaceItervalBetweenBalloons;
			}
			location.Offset(indent, 0);
			return location;
		}
		/// <summary>
		/// Empty for documents outside source control; otherwise the "cannot be checked out"
		/// message or the check-out notice.
		/// </summary>
		private String GetCheckOutTextForDocument(TextDocument document)
		{
			if (document == null || !SCCUtils.DocumentIsUnderSourceControl(document))
			{
				return String.Empty;
			}
			if (!SCCUtils.GetDocumentCheckOutAbility(document))
			{
				return _CanNotBeCheckedOutMessage;
			}
			else
			{
				return _CheckOutMessage;
			}
		}
		/// <summary>
		/// For a document that can be checked out, the title is the same check-out message as the
		/// body text.
		/// </summary>
		private String GetCheckOutTitleForDocument(TextDocument document)
		{
			if (document == null || !SCCUtils.DocumentIsUnderSourceControl(document))
			{
				return String.Empty;
			}
			if (!SCCUtils.GetDocumentCheckOutAbility(document))
			{
				return _LockedFilesTitle;
			}
			return _CheckOutMessage;
		}
		private void PrepareCheckOutHint(TextDocument document)
		{
			CheckOutHint.Title = GetCheckOutTitleForDocument(document);
			CheckOutHint.Text = GetCheckOutTextForDocument(document);
			CheckOutHint.ShadowSize = 2;
			// Fixed width so BestLayout wraps the long message into lines.
			CheckOutHint.Width = 205;
			CheckOutHint.HasBorder = true;
			CheckOutHint.HasShadow = true;
			CheckOutHint.BestLayout();
		}
		private void DisplayCheckOutInfoIfNeeded(TextView view, TextDocument document, StructuralParser.SourceRange range, string newText)
		{
			if (view == null || document == null) return;
			if (!NeedDisplayCheckOutHint(document)) return;
			Point location = GetBestCheckOutHintLocation(view, range, newText);
			if (location == Point.Empty)
			{
				return;
			}
			PrepareCheckOutHint(document);
			CheckOutHint.Location = location;
			_CheckOutBigHint.StickToTextView(CheckOutHint, view, location);
		}
		private void HideCheckOutHint()
		{
			if (CheckOutHintIsValid())
			{
				_CheckOutHint.Hide();
			}
		}
		private void CloseCheckOutHint()
		{
			HideCheckOutHint();
			if (CheckOutHintIsValid())
			{
				_CheckOutHint.Close();
			}
		}
		private void CheckOutHint_Closed(object sender, EventArgs e)
		{
			_CheckOutBigHint.UnstickFromTextView();
			_CheckOutHint = null;
		}
		/// <summary>
		/// Dismissing clears the flag and returns the panel to ErrorWithIcon when the document is
		/// still locked.
		/// </summary>
		private void CheckOutHint_Dismissed(object sender, EventArgs e)
		{
			_LockedFilesHintIsActive = false;
			if (TextChangePanelIsValid())
			{
				SetTextChangePanelState(_ActiveDocument);
			}
		}
		private LockFileHint CheckOutHint
		{
			get 
			{
				if (!CheckOutHintIsValid())
				{
					_CheckOutHint = RequestNewCheckOutHint();
				}
				return _CheckOutHint;
			}
		}
		private ResumeDialog RequestNewResumeDialog()
		{
			ResumeDialog dialog = new ResumeDialog();
			dialog.Resumed += new EventHandler(ResumeDialog_Resumed);
			dialog.Canceled += new EventHandler(ResumeDialog_Canceled);
			dialog.Closed += new EventHandler(ResumeDialog_Closed);
			return dialog;
		}
		private bool ResumeDialogIsValid()
		{
			return _ResumeDialog != null && !_ResumeDialog.IsDisposed;
		}
		/// <summary>
		/// Aligns the dialog's right edge 10 pixels inside the IDE window's right edge and 30
		/// pixels below its top, then pulls it back inside the screen. Example: window right 1900,
		/// top 0, dialog width 200 give (1690, 30). Reading ResumeDialog.Width here creates the
		/// dialog if needed.
		/// </summary>
		private Point GetBestResumeDialogLocation()
		{	
			const int HOFFSET = 10;
			const int VOFFSET = 30;
			HWND windowHandle = SolriNex.IDE.Handle;
			RECT rect = NativeMethods.GetWindowRect(windowHandle);
			Point resumeDialogLocation = new Point(rect.Right - HOFFSET - ResumeDialog.Width, rect.Top + VOFFSET);
			// correct if out of screen horizontal limits
			Screen screen = Screen.FromHandle((IntPtr)windowHandle);
			if (resumeDialogLocation.X + ResumeDialog.Width > screen.Bounds.Right)
			{
				resumeDialogLocation.X = screen.Bounds.Right - ResumeDialog.Width;
			}
			// correct if out of screen vertical limits
			if (resumeDialogLocation.Y + ResumeDialog.Height > screen.Bounds.Bottom)
			{
				resumeDialogLocation.Y = screen.Bounds.Bottom - ResumeDialog.Height;
			}
			return resumeDialogLocation;
		}
		private void DisplayResumeDialog()
		{
			Point location = GetBestResumeDialogLocation();
			if (location == Point.Empty) return;
			ResumeDialog.Location = location;
			ResumeDialog.ShowAt(location);
		}
		private void HideResumeDialog()
		{
			if (ResumeDialogIsValid())
			{
				_ResumeDialog.Hide();
			}
		}
		private void CloseResumeDialog()
		{
			HideResumeDialog();
			if (ResumeDialogIsValid())
			{
				_ResumeDialog.Close();
			}
		}
		/// <summary>
		/// The next read of ResumeDialog creates a new dialog.
		/// </summary>
		private void ResumeDialog_Closed(object sender, EventArgs e)
		{	
			_ResumeDialog = null;
		}
		private void ResumeDialog_Resumed(object sender, EventArgs e)
		{
			OnResume();
		}
		/// <summary>
		/// Cancelling the resume dialog raises the same Cancelled event as the panel's stop button.
		/// </summary>
		private void ResumeDialog_Canceled(object sender, EventArgs e)
		{
			OnCancel();
		}
		private ResumeDialog ResumeDialog
		{
			get 
			{
				if (!ResumeDialogIsValid())
				{
					_ResumeDialog = RequestNewResumeDialog();
				}
				return _ResumeDialog;
			}
		}
		// **************************************
		#endregion 

		// **************************************
		#region Events
		// **************************************
		private void SinchronizeEvents()
		{
		}
        #endregion 

		#region Shortcuts hint
		// **************************************
		#region Utils
		// **************************************
		private ShortcutsHintRow GetAcceptHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _AcceptActionName;
			row.Behavior = _AcceptBehavior;
			// The accept row uses the Alt+click icon; the other rows use plain click icons.
			row.Icon = BehaviorIcon.AltClick;
			row.RowName = "rowAccept";
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Normal;
			return row;
		}
		private ShortcutsHintRow GetAcceptAllHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _AcceptAllActionName;
			row.Behavior = _AcceptAllBehavior;
			row.Icon = BehaviorIcon.ClickLeft;
			row.RowName = "rowAcceptAll";
			// Separator style sets the accept-all row apart; it is added last in
			// PrepareCallReplacementHint.
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Separator;
			return row;
		}
		private ShortcutsHintRow GetFocusPreviousHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _FocusPreviousActionName;
			row.Behavior = _FocusPreviousBehavior;
			row.Icon = BehaviorIcon.ClickLeft;
			row.RowName = "rowBack";
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Normal;
			return row;
		}
		private ShortcutsHintRow GetFocusNextHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _FocusNextActionName;
			row.Behavior = _FocusNextBehavior;
			row.Icon = BehaviorIcon.ClickLeft;
			row.RowName = "rowForward";
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Normal;
			return row;
		}
		private ShortcutsHintRow GetSuspendHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _SuspendActionName;
			row.Behavior = _SuspendBehavior;
			row.Icon = BehaviorIcon.ClickLeft;
			row.RowName = "rowSuspend";
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Normal;
			return row;
		}
		private ShortcutsHintRow GetStopHintRow()
		{
			ShortcutsHintRow row = new ShortcutsHintRow(); 
			row.ActionName = _StopActionName;
			row.Behavior = _StopBehavior;
			row.Icon = BehaviorIcon.ClickLeft;
			row.RowName = "rowStop";
			row.RowStyle = DevExpress.SolriNex.Core.RowStyle.Normal;
			return row;
		}
        private ShortcutsHintRow GetProcessBarHintRow()
        {
            ShortcutsHintRow row = new ShortcutsHintRow();
            row.ActionName = "";
            row.Behavior = "";
            row.Icon = BehaviorIcon.ClickLeft;
            row.RowName = "rowProgressBar";
            row.RowStyle = DevExpress.SolriNex.Core.RowStyle.ProgressBar;
            return row;
        }
		private void ActivateCallReplacementHint()
		{
			// Shown only when the caller allows it and it is not already open; UpdateUI calls this
			// each time without closing it first.
			if (_ShowHint && !keyHntCallReplacement.Visible)
			{
				keyHntCallReplacement.Show();
			}
		}
		private void CloseCallReplacementHint()
		{
			// Goes through the shared hints service, not through keyHntCallReplacement, so it
			// hides whatever shortcuts hint that service currently shows.
			SolriNex.Hints.HideShortcutsHint();
		}
		private void PrepareCallReplacementHint()
		{
			// Clears first so calling this again does not duplicate rows; the rows appear in the
			// order they are added below.
			keyHntCallReplacement.Shortcuts.Clear();
			ShortcutsHintRow rowAccept = GetAcceptHintRow();
			ShortcutsHintRow rowAcceptAll = GetAcceptAllHintRow();
			ShortcutsHintRow rowPrev = GetFocusPreviousHintRow();
			ShortcutsHintRow rowNext = GetFocusNextHintRow();
			ShortcutsHintRow rowMin = GetSuspendHintRow();
			ShortcutsHintRow rowClose = GetStopHintRow();
			keyHntCallReplacement.Title = _HintTitle;
			keyHntCallReplacement.Key = _Key;
			keyHntCallReplacement.Behavior = _Behavior;
			keyHntCallReplacement.UndefinedText = _UndefinedText;
			keyHntCallReplacement.OrText = _OrText;
			keyHntCallReplacement.Shortcuts.Add(rowAccept);
			keyHntCallReplacement.Shortcuts.Add(rowPrev);
			keyHntCallReplacement.Shortcuts.Add(rowNext);
			keyHntCallReplacement.Shortcuts.Add(rowMin);
			keyHntCallReplacement.Shortcuts.Add(rowClose);
			keyHntCallReplacement.Shortcuts.Add(rowAcceptAll);
		}
		// **************************************
		#endregion 

		// **************************************
		#region Events
		// **************************************
		private void keyHntCallReplacement_CalcIconSize(object sender, CalcIconSizeEventArgs ea)
		{
			// Back, forward and suspend get the 16x16 size and accept-all the 21x16 size; other
			// rows are left unhandled and keep the hint's own sizing.
			if (ea.Row.RowName == "rowBack" || ea.Row.RowName == "rowForward" || ea.Row.RowName == "rowSuspend")
			{
				ea.IconWidth = imList.ImageSize.Width;
				ea.IconHeight = imList.ImageSize.Height;
				ea.Handled = true;
			}
			if (ea.Row.RowName == "rowAcceptAll")
			{
				ea.IconWidth = imLongList.ImageSize.Width;
				ea.IconHeight = imLongList.ImageSize.Height;
				ea.Handled = true;
			}
		}
		private void keyHntCallReplacement_DrawIcon(object sender, DrawIconEventArgs ea)
		{
			// Rows whose name is not listed, such as the accept row, are not marked handled and
			// are drawn by the hint itself.
			if (ea.Row.RowName == "rowBack" || ea.Row.RowName == "rowForward" || ea.Row.RowName == "rowAcceptAll" || ea.Row.RowName == "rowStop" || ea.Row.RowName == "rowSuspend")
			{
				if (ea.Row.RowName == "rowBack")
				{
					imList.Draw(ea.Gr, ea.Location, INT_BackIconIdx);
				}
				else if (ea.Row.RowName == "rowForward")
				{
					imList.Draw(ea.Gr, ea.Location, INT_ForwardIconIdx);
				}	
				else if (ea.Row.RowName == "rowSuspend")
				{
					imList.Draw(ea.Gr, ea.Location, INT_SuspendIconIdx);
				}	
				else if (ea.Row.RowName == "rowStop")
				{
					imList.Draw(ea.Gr, ea.Location, INT_StopIconIdx);
				}	
				else if (ea.Row.RowName == "rowAcceptAll")
				{
					imLongList.Draw(ea.Gr, ea.Location, INT_CommitAllIconIdx);
				}	
				ea.Handled = true;
			}
		}
		#endregion 
		#endregion
		
		// **************************************
		#region Position operations
		// **************************************
		private void SaveAppropriatePosition()
		{
			// With a valid range, remembers its start both as a screen point and as a source
			// position for later fallbacks.
			if (_ActiveView != null && !_Range.IsEmpty)
			{
				_LastSelectorAppropriatePoint = _ActiveView.GetPoint(_Range.Start);
				_LastSelectorAppropriatePoint = _ActiveView.ToScreenPoint(_LastSelectorAppropriatePoint);
				_LastSelectorAppropriatePosition = new StructuralParser.SourcePoint(_Range.Start.Line, _Range.Start.Offset);
			}
			else
			{
				// Without a range, falls back to 10 pixels from the left edge, halfway down the
				// IDE's screen. Example: bounds (0,0,1920,1080) give (10,540); the source position
				// becomes empty.
				Screen screen = Screen.FromHandle(SolriNex.IDE.Handle);
				if (screen == null)
				{
					_LastSelectorAppropriatePoint = Point.Empty;
				}
				else
				{
					_LastSelectorAppropriatePoint = new Point(screen.Bounds.Left + 10, screen.Bounds.Top + screen.Bounds.Height/2);
				}
				_LastSelectorAppropriatePosition = StructuralParser.SourcePoint.Empty;
			}
		}
		// **************************************
		#endregion 
		
		// **************************************
		#region Selector State operations
		// **************************************
		private void ShowSelector()
		{
			// A lost location shows only the wrong-location hint; otherwise the sign, the preview
			// (unless the text already changed) and the saved position are updated. The panel, the
			// check-out hint and the shortcut hint are shown in both cases.
			if (_PositionIsWrong)
			{
				DisplayWrongLocationHint();
			}
			else
			{
				ActivateSign(_ActiveView, _Range, _NewText);
				if (!_TextWasChanged)
				{
					DisplayReplacementHint(_ActiveView, _Range, _NewText);
				}
				SaveAppropriatePosition();
			}
			DisplayTextChangePanel(_ActiveView, _ActiveDocument, _Range, _NewText);
			DisplayCheckOutInfoIfNeeded(_ActiveView, _ActiveDocument, _Range, _NewText);
			ActivateCallReplacementHint();
		}
		private void HideSelector()
		{
			// View-bound cleanup is skipped for a disposed view, but the floating windows are
			// closed regardless.
			if (_ActiveView != null && !_ActiveView.IsDisposed && !_ActiveView.IsDisposing)
			{
				HideSign(_ActiveView, _Range);
				HideReplacementArrow(_ActiveView);
			}
			CloseReplacementHint();
			CloseWrongLocationHint();
			CloseCheckOutHint();
			CloseTextChangePanel();
		}

		/// <summary>
		/// Returns false when there is neither a range nor a saved position, which makes Suspend do
		/// nothing. Without a range, both edit points mark the same saved position.
		/// </summary>
		private bool SaveSuspendPoints()
		{
			bool state = false;
			if (_ActiveDocument == null) return state;
			if (!_Range.IsEmpty)
			{
				_SuspendStartPoint = SolriNex.EditPoints.New(_ActiveDocument, _Range.Start);
				_SuspendEndPoint = SolriNex.EditPoints.New(_ActiveDocument, _Range.End);
				state = true;
			}
			else
			{
				if (!_LastSelectorAppropriatePosition.IsEmpty)
				{
					_SuspendStartPoint = SolriNex.EditPoints.New(_ActiveDocument, _LastSelectorAppropriatePosition);
					_SuspendEndPoint = SolriNex.EditPoints.New(_ActiveDocument, _LastSelectorAppropriatePosition);
					state = true;
				}
			}
			return state;
		}
		/// <summary>
		/// A wrong position stays an empty range so the resumed UI shows the wrong-location hint
		/// again.
		/// </summary>
		private bool RestoreSuspendPoints()
		{
			if (_ActiveDocument == null || _SuspendStartPoint == null || _SuspendEndPoint == null) return false;
			if (_PositionIsWrong)
			{
				_Range = StructuralParser.SourceRange.Empty;
			}
			else
			{
				_Range = new StructuralParser.SourceRange(_SuspendStartPoint.ToSourcePoint(), _SuspendEndPoint.ToSourcePoint());
			}
			return true;
		}
		private void SaveCursorPos()
		{
			// With no panel, the offsets are zero, and UpdateUI then does not call
			// RestoreCursorPos.
			if (!TextChangePanelIsValid())
            {
				_CursorXOffset = 0;
				_CursorYOffset = 0;
				return;
			}
			// Offsets are measured from the old panel before HideSelector closes it.
			Point cursorPos = Cursor.Position;
			_CursorXOffset = cursorPos.X - _TextChangePanel.Location.X;
			_CursorYOffset = cursorPos.Y - _TextChangePanel.Location.Y;
		}
		private void RestoreCursorPos()
		{
			if (!TextChangePanelIsValid()) return;
			int x;
			int y;
			// Applies the saved offsets to the newly placed panel, so the cursor returns to the
			// same spot on it.
			Point loc = TextChangePanel.Location;
			x = loc.X + _CursorXOffset;
			y = TextChangePanel.Location.Y + _CursorYOffset;
			Cursor.Position = new Point(x, y);
		}
		// **************************************
		#endregion 
		
		// **************************************
		#region Events
		// **************************************
        protected void OnAccept()
        {
            // Each On method raises its event only when at least one handler is attached.
            if (_Accepted != null)
            {
                _Accepted(this, new EventArgs());
            }
        }
        protected void OnAcceptAll()
        {
            if (_AcceptedAll != null)
            {
                _AcceptedAll(this, new EventArgs());
            }
        }
        protected void OnFocusNext()
        {
            if (_FocusedNext != null)
            {
                _FocusedNext(this, new EventArgs());
            }
        }
        protected void OnFocusPrevious()
        {
            if (_FocusedPrevious != null)
            {
                _FocusedPrevious(this, new EventArgs());
            }
        }
        protected void OnStop()
        {
            if (_Stopped != null)
            {
                _Stopped(this, new EventArgs());
            }
        }
        protected void OnCancel()
        {
            if (_Cancelled != null)
            {
                _Cancelled(this, new EventArgs());
            }
        }
        protected void OnSuspend()
        {
            if (_Suspended != null)
            {
                _Suspended(this, new EventArgs());
            }
        }
        protected void OnResume()
        {
            if (_Resumed != null)
            {
                _Resumed(this, new EventArgs());
            }
        }
		#endregion
		#endregion 

		#endregion

		// **************************************
		#region Public Methods
		// **************************************
		public void DrawUI(EditorPaintEventArgs ea)
		{
			// Editor paint callback; it paints only for the view this selector was last set up
			// with, and only what the two flags allow.
			if (ea.TextView != _ActiveView) return;
			if (_SelectorSignIsVisible)
			{
				DrawSign(_ActiveView, _Range, _NewText);
			}
			if (_ReplacementArrowIsActive)
			{
				DrawReplacementArrow(_ActiveView);
			}
		}
		public bool RestoreUI()
		{
			// Rebuilds the UI on whichever view is active now, using the stored number, count,
			// range and text; returns false when there is no active view.
			TextView view = SolriNex.Documents.ActiveTextView;
			return UpdateUI(view, _ReplacementNumber, _ReplacementsCount, _Range, _NewText, _TextWasChanged);
		}
		public bool UpdateUI(TextView view, int replacementsCount, StructuralParser.SourceRange range, String newText)
		{
			// Short form for a first replacement whose text has not been applied yet.
			return UpdateUI(view, 1, replacementsCount, range, newText, false);
		}
		public bool UpdateUI(TextView view, int replacementNumber, int replacementsCount, StructuralParser.SourceRange range, String newText, bool textWasChanged)
		{
			// Must be read before HideSelector closes the panel; SaveCursorPos also needs the old
			// panel still open.
			bool restoreCursor = TextChangePanelIsValid();
			SaveCursorPos();
			HideSelector();
			HideArrowAndSign();
			// On failure everything has already been hidden, so a false result leaves nothing on
			// screen.
			if (!Init(view, replacementNumber, replacementsCount, range, newText, textWasChanged))
			{
				return false;
			}
			ShowSelector();
			if (restoreCursor)
			{
				RestoreCursorPos();
			}
			// Runs after ShowSelector because the arrow adornment needs the replacement hint to be
			// visible.
			ShowArrowAndSign();
			return true;
		}
		/// <summary>
		/// Unlike UpdateUI, also closes the shortcuts hint.
		/// </summary>
		public void HideUI()
		{
			HideSelector();
			CloseCallReplacementHint();
			HideArrowAndSign();
		}
		public bool Suspend()
		{
			// Nothing is hidden when there is no position to come back to.
			if (!SaveSuspendPoints()) return false;
			HideUI();
			DisplayResumeDialog();
			return true;
		}
		public bool Resume()
		{
			// Fails when Suspend never stored edit points; the dialog then stays open.
			if (!RestoreSuspendPoints()) return false;
			CloseResumeDialog();
			RestoreUI();
			return true;			
		}
		#endregion 

		// **************************************
		#region Public events
		// **************************************
		public event EventHandler Accepted
		{
			// Explicit accessors store handlers in the private delegate fields raised by the On
			// methods.
			add { _Accepted += value; }
			remove { _Accepted -= value; }
		}
		public event EventHandler AcceptedAll
		{
			add { _AcceptedAll += value; }
			remove { _AcceptedAll -= value; }
		}
		public event EventHandler FocusedNext
		{
			add { _FocusedNext += value; }
			remove { _FocusedNext -= value; }
		}
		public event EventHandler FocusedPrevious
		{
			add { _FocusedPrevious += value; }
			remove { _FocusedPrevious -= value; }
		}
		public event EventHandler Cancelled
		{
			add { 	_Cancelled += value; }
			remove { _Cancelled -= value; }
		}
		public event EventHandler Stopped
		{
			add { _Stopped += value; }
			remove { _Stopped -= value; }
		}
        public event EventHandler Suspended
        {
            add
            {
                _Suspended += value;
            }
            remove
            {
                _Suspended -= value;
            }
        }
        public event EventHandler Resumed
        {
            add
            {
                _Resumed += value;
            }
            remove
            {
                _Resumed -= value;
            }
        }
        #endregion

		// **************************************
		#region Public Properties
		// **************************************
		public String Title
		{
			set 
			{
				// Null or empty falls back to the default hint title; the value is also pushed to
				// the shortcuts hint.
				if (value == null || value.Length == 0)
				{
					_Title = _HintTitle;
				}
				else
				{
					_Title = value;
				}
				keyHntCallReplacement.Title = _Title;
			}
			get
			{
				return _Title;
			}
		}
		public StructuralParser.SourceRange Range
		{
			get 
			{
				return _Range;
			}
		}
		public String NewText
		{
			get 
			{
				return _NewText;
			}
		}
		public Point Location
		{
			get
			{
				return GetLocation();
			}
		}
		public bool ShowHint
		{
			get
			{
				return _ShowHint;
			}
			set
			{
				// Read only by ActivateCallReplacementHint, so a change takes effect at the next
				// UpdateUI.
				_ShowHint = value;
			}
		}
		public bool PositionIsWrong
		{
			get
			{
				// True when the last UpdateUI or Resume received an empty range.
				return _PositionIsWrong;
			}
		}
		#endregion 
	}
}
