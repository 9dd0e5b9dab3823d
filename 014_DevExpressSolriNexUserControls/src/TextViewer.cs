/*
 * Draws text line by line inside an inner WheelPanel, scrolling vertically by whole lines and
 * horizontally by pixels, with two scroll bars kept in step with that position. Setting Text
 * splits it into lines and resets the view. Line height, visible line count and longest line width
 * are cached behind dirty flags and computed on first read. TopLine and LeftPixel are the single
 * source of the scroll position: the scroll bar ValueChanged handlers write to them and their
 * setters write back, with flags and the BeginViewAdjust/EndViewAdjust counter stopping that loop.
 * Virtual paint and measure hooks let subclasses change how lines are drawn.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Win32;

namespace DevExpress.SolriNex.UserControls;

public class TextViewer : DevExpress.ZenmeRix.Controls.XtraEditors.XtraUserControl
{
    const int INT_TopMargin = 2;
    const int INT_LeftMargin = 2;
    const int INT_BottomMargin = 2;
    const int INT_RightMargin = 2;
    const int WM_MOUSEWHEEL = 0x20A;
    const int INT_LinesPerWheelScroll = 3;

    /// <summary>
    /// Shared by every instance; set up once by the static constructor and used both to measure and
    /// to draw text.
    /// </summary>
    protected static StringFormat _StringFormat;
    /// <summary>
    /// Shared by every instance. -1 means it must be measured again on the next SpaceWidth read; it
    /// is the step for arrow keys and horizontal wheel scrolling.
    /// </summary>
    protected static float _SpaceWidth = 12;

    string _Text = string.Empty;

    DevExpress.ZenmeRix.Controls.XtraEditors.PanelControl pnlScrollbarSpacer;
    protected DevExpress.ZenmeRix.Controls.XtraEditors.HScrollBar hScrollBar;
    protected DevExpress.ZenmeRix.Controls.XtraEditors.VScrollBar vScrollBar;
    WheelPanel txtView;
    System.ComponentModel.Container components;

    string[] _Lines;

    /// <summary>
    /// Index of the first line drawn at the top of the view; kept in range by GetValidTopLine.
    /// </summary>
    int _TopLine;
    /// <summary>
    /// Horizontal scroll offset in pixels; each line is drawn shifted left by this amount.
    /// </summary>
    int _LeftPixel;
    int _LineHeight;
    /// <summary>
    /// Cached pixel width of the line with the most characters; valid only while
    /// _NeedToCalculateLongestLine is false.
    /// </summary>
    int _LongestLine;
    /// <summary>
    /// Whole lines that fit plus one, so a partly shown last row is still painted.
    /// </summary>
    protected int _VisibleLineCount;

    ScrollBars _ScrollBars = ScrollBars.Both;
    Color _BorderColor = Color.Empty;
    bool _UpdatingInternally; // This is so when a user resizes the control, we will not flicker.

    bool _NeedToCalculateVisibleLineCount = true;
    bool _NeedToCalculateLineHeight = true;
    bool _NeedToCalculateLongestLine = true;
    /// <summary>
    /// Nesting count from BeginViewAdjust/EndViewAdjust; while above zero, TopLine and LeftPixel do
    /// not update the scroll bars.
    /// </summary>
    int _AdjustingView = 0;
    /// <summary>
    /// True while vScrollBar_ValueChanged is setting TopLine, so the setter does not write the
    /// value back to the bar.
    /// </summary>
    bool _SettingTopLineFromScroll = false;
    bool _SettingLeftPixelFromScroll = false;

    public TextViewer()
    {
        InitializeComponent();

        // These handlers are removed again in Dispose, so any handler added here needs a matching
        // removal there.
        txtView.KeyDown += txtView_KeyDown;
        txtView.FontChanged += txtView_FontChanged;
        txtView.Location = new Point(INT_LeftMargin, INT_TopMargin);
        txtView.MouseHover += txtView_MouseHover;
        txtView.MouseClick += txtView_MouseClick;
        txtView.Click += txtView_Click;
        txtView.MouseMove += txtView_MouseMove;

        pnlScrollbarSpacer.Size = new Size(vScrollBar.Width, hScrollBar.Height);
        // Puts the spacer in the bottom-right corner where the two scroll bars meet;
        // SizeScrollBars shows it only when both are visible.
        pnlScrollbarSpacer.Location = new Point(Width - vScrollBar.Width - INT_LeftMargin - 2 + 1, Height - hScrollBar.Height - INT_TopMargin + 1);

        // With UserPaint and Opaque the control draws everything itself, which TextViewer_Paint
        // does for the border.
        SetStyle(ControlStyles.UserPaint | ControlStyles.Opaque | ControlStyles.Selectable | ControlStyles.UserMouse | ControlStyles.AllPaintingInWmPaint, true);
        DoubleBuffered = true;
    }

    static TextViewer()
    {
        CreateSharedStringFormat();
    }

    protected override void Dispose(bool disposing)
    {
        if (disposing)
        {
            txtView.KeyDown -= txtView_KeyDown;
            txtView.FontChanged -= txtView_FontChanged;
            txtView.MouseHover -= txtView_MouseHover;
            txtView.MouseClick -= txtView_MouseClick;
            txtView.Click -= txtView_Click;
            txtView.MouseMove -= txtView_MouseMove;

            if (components != null)
                components.Dispose();
        }
        base.Dispose(disposing);
    }

    void InitializeComponent()
    {
        pnlScrollbarSpacer = new DevExpress.ZenmeRix.Controls.XtraEditors.PanelControl();
        hScrollBar = new DevExpress.ZenmeRix.Controls.XtraEditors.HScrollBar();
        vScrollBar = new DevExpress.ZenmeRix.Controls.XtraEditors.VScrollBar();
        txtView = new WheelPanel();
        ((System.ComponentModel.ISupportInitialize)(pnlScrollbarSpacer)).BeginInit();
        SuspendLayout();
        // pnlScrollbarSpacer
        pnlScrollbarSpacer.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
        pnlScrollbarSpacer.BorderStyle = DevExpress.ZenmeRix.Controls.XtraEditors.Controls.BorderStyles.NoBorder;
        pnlScrollbarSpacer.Location = new Point(181, 181);
        pnlScrollbarSpacer.Name = "pnlScrollbarSpacer";
        pnlScrollbarSpacer.Size = new Size(19, 19);
        pnlScrollbarSpacer.TabIndex = 3;
        // hScrollBar
        hScrollBar.Location = new Point(0, 181);
        hScrollBar.Name = "hScrollBar";
        hScrollBar.Size = new Size(181, 19);
        hScrollBar.TabIndex = 2;
        hScrollBar.ValueChanged += hScrollBar_ValueChanged;
        // vScrollBar
        vScrollBar.Location = new Point(181, 0);
        vScrollBar.Name = "vScrollBar";
        vScrollBar.Size = new Size(19, 181);
        vScrollBar.TabIndex = 1;
        vScrollBar.ValueChanged += vScrollBar_ValueChanged;
        // txtView
        txtView.Anchor = ((AnchorStyles.Top | AnchorStyles.Bottom) | AnchorStyles.Left) | AnchorStyles.Right;
        txtView.Location = new Point(0, 0);
        txtView.Name = "txtView";
        txtView.Size = new Size(181, 181);
        txtView.TabIndex = 0;
        txtView.TabStop = true;
        txtView.Paint += txtView_Paint;
        txtView.DoubleClick += txtView_DoubleClick;
        txtView.MouseDoubleClick += txtView_MouseDoubleClick;
        txtView.Resize += txtView_Resize;
        // TextViewer
        Controls.Add(vScrollBar);
        Controls.Add(hScrollBar);
        Controls.Add(pnlScrollbarSpacer);
        Controls.Add(txtView);
        Name = "TextViewer";
        Size = new Size(200, 200);
        Paint += TextViewer_Paint;
        Resize += TextViewer_Resize;
        ((System.ComponentModel.ISupportInitialize)(pnlScrollbarSpacer)).EndInit();
        ResumeLayout(false);
    }

    #region Drawing

    void AdjustLeftPixelForResize()
    {
        // Clamps the offset to the new width; the setter's early return means nothing happens if
        // it is already valid.
        LeftPixel = GetValidLeftPixel(LeftPixel);
    }

    void AdjustTopLineForResize()
    {
        TopLine = GetValidTopLine(TopLine);
    }

    /// <summary>
    /// Height is the font height rounded plus one pixel, so it is at least 1 and
    /// CalculateVisibleLineCount never divides by zero. Visible line count is marked stale only
    /// when the height really changes.
    /// </summary>
    void CalculateLineHeight()
    {
        _NeedToCalculateLineHeight = false;
        int newLineHeight = (int)Math.Round(Font.GetHeight()) + 1;
        if (_LineHeight == newLineHeight)
            return;
        _LineHeight = newLineHeight;
        _NeedToCalculateVisibleLineCount = true;
    }

    public virtual Font Font
    {
        get { return txtView.Font; }
        set { txtView.Font = value; }
    }

    /// <summary>
    /// Only the line with the most characters is measured in pixels, not every line; GetIdealSize
    /// measures all lines.
    /// </summary>
    void CalculateLongestLine()
    {
        _NeedToCalculateLongestLine = false;
        _LongestLine = 0;
        if (_Lines == null)
            return;
        int indexOfLongestLine = GetIndexOfLongestLineInChars();

        _LongestLine = MeasureLine(indexOfLongestLine);
    }

    int GetIndexOfLongestLineInChars()
    {
        // Stays -1 when every line is empty, because only a strictly longer line replaces it; ties
        // keep the first line found.
        int indexOfLongestLine = -1;
        int longestLineLength = 0;
        for (int i = 0; i < _Lines.Length; i++)
        {
            string line = _Lines[i];
            int lineLength = line.Length;
            if (lineLength > longestLineLength)
            {
                indexOfLongestLine = i;
                longestLineLength = lineLength;
            }
        }
        return indexOfLongestLine;
    }

    /// <summary>
    /// Opens a Graphics on the text panel's handle for this one measurement and disposes it in the
    /// finally block. Adds one pixel to the measured width; returns 0 for index -1.
    /// </summary>
    int MeasureLine(int lineIndex)
    {
        if (lineIndex < 0)
            return 0;

        int longestLine = 0;
        Graphics graphics = Graphics.FromHwnd(txtView.Handle);
        try
        {
            if (graphics == null)
                return 0;

            longestLine = MeasureLine(graphics, lineIndex);
            longestLine++;
        }
        finally
        {
            if (graphics != null)
                graphics.Dispose();
        }
        return longestLine;
    }

    /// <summary>
    /// With no Graphics passed, a temporary one is made from the control's handle and disposed
    /// after measuring. The result goes into the shared static field, so it applies to every
    /// viewer.
    /// </summary>
    protected virtual void CalculateSpaceWidth(Graphics graphics)
    {
        if (graphics == null)
        {
            Graphics g = Graphics.FromHwnd(Handle);
            if (g == null)
                return;

            _SpaceWidth = GetTextWidth(g, " ", Font);
            g.Dispose();
        }
        else
        {
            _SpaceWidth = GetTextWidth(graphics, " ", Font);
        }
    }

    /// <summary>
    /// Example: 100 px of view height with a line height of 14 gives 7 whole lines, so a page step
    /// is 7 and VisibleLineCount is 8, counting the partly shown row.
    /// </summary>
    void CalculateVisibleLineCount()
    {
        _NeedToCalculateVisibleLineCount = false;
        int availableHeight = AvailableVerticalPixels;
        int lineHeight = LineHeight;
        int visibleLineCount = availableHeight / lineHeight;

        vScrollBar.LargeChange = (int)(visibleLineCount);

        _VisibleLineCount = (int)(visibleLineCount) + 1;
    }

    /// <summary>
    /// Clamps to the range 0 to upperBound inclusive, and treats a negative bound as 0. Example:
    /// bound 10 turns 50 into 10 and -3 into 0; bound -5 turns anything into 0.
    /// </summary>
    int GetPositiveInBoundsValue(int suggestedValue, int upperBound)
    {
        if (upperBound < 0)
            upperBound = 0;

        int positiveInBoundsValue;

        if (suggestedValue > upperBound) // upperbound is inclusive
            positiveInBoundsValue = upperBound;
        else if (suggestedValue < 0)
            positiveInBoundsValue = 0;
        else
            positiveInBoundsValue = suggestedValue;

        return positiveInBoundsValue;
    }

    int GetValidLeftPixel(int suggestedValue)
    {
        // Example: a 500 px longest line in a 181 px wide view gives a highest offset of 320; a
        // line narrower than the view gives a negative bound, which clamps to 0.
        int upperBound = LongestLine - AvailableHorizontalPixels + 1;
        return GetPositiveInBoundsValue(suggestedValue, upperBound);
    }

    int GetValidTopLine(int suggestedValue)
    {
        // Example: 100 lines with 8 visible gives a highest top line of 93; with fewer lines than
        // fit, the bound clamps to 0.
        int upperBound = LineCount - VisibleLineCount + 1;
        return GetPositiveInBoundsValue(suggestedValue, upperBound);
    }

    static void CreateSharedStringFormat()
    {
        // NoWrap keeps each line on one row; NoClip lets glyphs extend past the layout rectangle
        // instead of being cut at its edge.
        _StringFormat = StringFormat.GenericTypographic;
        _StringFormat.Trimming = StringTrimming.None;
        _StringFormat.FormatFlags = StringFormatFlags.NoWrap | StringFormatFlags.NoClip;
    }

    void PaintLine(int lineIndex, PaintEventArgs ea)
    {
        // Line index is turned into a row relative to TopLine. Rows past the last line still get
        // their background and foreground drawn, so the area below the text is filled too.
        Rectangle lineRect = GetLineRect(lineIndex - TopLine);
        PaintLineBackground(ea.Graphics, lineRect, lineIndex);
        if ((lineIndex >= 0) && (lineIndex < LineCount))
            PaintLineText(ea.Graphics, lineRect, lineIndex);
        PaintLineForeground(ea.Graphics, lineRect, lineIndex);
    }

    #region Layout

    void SetHorizontalScrollBarLargeChange()
    {
        // A page step in the horizontal bar is one view width in pixels.
        hScrollBar.LargeChange = AvailableHorizontalPixels;
    }

    void ShowHorizontalScrollBarIfNecessary()
    {
        // The bar appears only when the longest line is at least as wide as the view and the
        // control is taller than the bar plus the top and bottom margins.
        if ((_ScrollBars == ScrollBars.Horizontal) || (_ScrollBars == ScrollBars.Both))
            HScroll = (LongestLine >= AvailableHorizontalPixels) && (Height - INT_TopMargin - INT_BottomMargin > hScrollBar.Height);
        else
            HScroll = false;
    }

    void ShowScrollBarsIfNecessary()
    {
        ShowVerticalScrollBarIfNecessary();
        ShowHorizontalScrollBarIfNecessary();

        // HScroll and VScroll setters already resize when visibility changes; this extra pass also
        // runs whenever either bar is visible.
        if (HScroll || VScroll)
            SizeControls();
    }

    void ShowVerticalScrollBarIfNecessary()
    {
        if ((_ScrollBars == ScrollBars.Vertical) || (_ScrollBars == ScrollBars.Both))
            VScroll = LineCount >= VisibleLineCount;
        else
            VScroll =  false;
    }

    void SizeControls()
    {
        int vScrollBarWidth;
        int hScrollBarHeight;

        SizeScrollBars(out hScrollBarHeight, out vScrollBarWidth);

        // Example: Width 200 with a 19 px vertical bar visible gives a view 200 - 19 - 2 - 2 = 177
        // px wide.
        int txtViewWidth = Width - vScrollBarWidth - INT_LeftMargin - INT_RightMargin;
        int txtViewHeight = Height - hScrollBarHeight - INT_TopMargin - INT_BottomMargin;

        // Keeps txtView_Resize from treating this size change as a user resize and calling
        // AdjustForResize again.
        _UpdatingInternally = true;
        try
        {
            SetViewSize(txtViewWidth, txtViewHeight);
        }
        finally
        {
            _UpdatingInternally = false;
        }
    }

    /// <summary>
    /// Hidden bars report 0 size, so the text view takes their space. Bars are placed at the right
    /// and bottom edges, inside the margin.
    /// </summary>
    void SizeScrollBars(out int hScrollBarHeight, out int vScrollBarWidth)
    {
        pnlScrollbarSpacer.Visible = hScrollBar.Visible && vScrollBar.Visible;
        vScrollBarWidth = 0;
        hScrollBarHeight = 0;
        if (vScrollBar.Visible)
        {
            vScrollBarWidth = vScrollBar.Width;
            vScrollBar.Location = new Point(Width - vScrollBarWidth - INT_LeftMargin, INT_TopMargin);
        }
        if (hScrollBar.Visible)
        {
            hScrollBarHeight = hScrollBar.Height;
            hScrollBar.Location = new Point(INT_LeftMargin, Height - hScrollBarHeight - INT_TopMargin);
        }
    }
    #endregion

    /// <summary>
    /// Clamps the scroll position to the new size before the bars are shown or hidden, then copies
    /// it into any visible bar.
    /// </summary>
    protected void AdjustForResize()
    {
        AdjustTopLineForResize();
        AdjustLeftPixelForResize();
        ShowScrollBarsIfNecessary();
        if (VScroll)
            vScrollBar.Value = TopLine;
        if (HScroll)
            hScrollBar.Value = LeftPixel;
    }

    protected virtual Rectangle GetClientRect()
    {
        return new Rectangle(0, 0, AvailableHorizontalPixels, AvailableVerticalPixels);
    }

    protected virtual Rectangle GetLineRect(int lineIndex)
    {
        // Starts at -LeftPixel and widens by the same amount, so the right edge stays at the
        // view's right edge. Example: LeftPixel 40, view width 181, row 2, line height 14 gives
        // (-40, 28, 221, 14).
        Rectangle lineRect = new Rectangle(new Point(-LeftPixel, lineIndex * LineHeight), new Size(AvailableHorizontalPixels + LeftPixel, LineHeight));
        return lineRect;
    }

    protected Bitmap GetTextImage()
    {
        return WinTools.GetImage((HWND)txtView.Handle);
    }

    protected float GetTextWidth(Graphics graphics, string text)
    {
        return GetTextWidth(graphics, text, Font);
    }

    protected virtual float GetTextWidth(Graphics graphics, string text, Font font)
    {
        return graphics.MeasureString(text, font, int.MaxValue, _StringFormat).Width;
    }

    /// <summary>
    /// Hook for subclasses; runs at the end of the Text setter, after lines, scroll bars and
    /// visibility are updated.
    /// </summary>
    protected virtual void LinesChanged() // This will be called after the Text property has been set.
    {
    }

    protected virtual int MeasureLine(Graphics graphics, int lineIndex)
    {
        string line = _Lines[lineIndex];
        // Measured with no wrap width limit to speak of, and rounded up to whole pixels.
        return (int)Math.Ceiling(graphics.MeasureString(line, Font, 99999, StringFormat.GenericTypographic).Width);
    }

    /// <summary>
    /// Wheel delta comes in steps of 120 per notch. Vertical scrolling wins unless only the
    /// horizontal bar is shown. Example: one notch up (delta 120) moves 3 lines up; delta -240
    /// moves 6 lines down; horizontally, one notch with SpaceWidth 12 moves 12 px right.
    /// </summary>
    protected virtual void MouseWheelScrolled(int delta, MouseButtons mouseButtons, int x, int y)
    {
        if ((VScroll == true) || (HScroll == false))
        {
            SetVerticalPosition(vScrollBar.Value - (INT_LinesPerWheelScroll * delta / 120));
        }
        else if (HScroll == true)
            SetHorizontalPosition(hScrollBar.Value + (((int)SpaceWidth) * delta / 120));
    }

    [Description("Occurs after the main viewer text has been painted.")]
    public event PaintEventHandler Painted;
    /// <summary>
    /// Raised after all visible lines are drawn, with the same Graphics and clip used for the text
    /// panel.
    /// </summary>
    protected void OnPainted(PaintEventArgs ea)
    {
        if (Painted != null)
            Painted(this, ea);
    }

    protected virtual void PaintBackground(Graphics graphics, Rectangle controlRect)
    {
    }

    protected virtual void PaintLineBackground(Graphics graphics, Rectangle lineRect, int lineIndex)
    {
        graphics.FillRectangle(SystemBrushes.Window, lineRect);
    }

    /// <summary>
    /// With no BorderColor, the outer edge is dark top-left and light bottom-right; a set
    /// BorderColor uses one color on all four sides. Pens made from BorderColor are disposed here;
    /// system pens are not.
    /// </summary>
    protected virtual void PaintBorder(Graphics graphics)
    {
        int right = Width - 1;
        int bottom = Height - 1;

        Pen topLeftPen;
        if (BorderColor == Color.Empty)
            topLeftPen = SystemPens.ControlDark;
        else
            topLeftPen = new Pen(BorderColor);

        graphics.DrawLine(topLeftPen, 0, 0, right, 0);
        graphics.DrawLine(topLeftPen, 0, 0, 0, bottom);

        Pen rightBottomPen;
        if (BorderColor == Color.Empty)
            rightBottomPen = SystemPens.ControlLightLight;
        else
        {
            topLeftPen.Dispose();
            rightBottomPen = new Pen(BorderColor);
        }

        graphics.DrawLine(rightBottomPen, right, 0, right, bottom);
        graphics.DrawLine(rightBottomPen, 0, bottom, right, bottom);

        if (BorderColor != Color.Empty)
            rightBottomPen.Dispose();

        // Second ring one pixel inside the outer border.
        right--;
        bottom--;
        graphics.DrawLine(SystemPens.ControlLightLight, 1, 1, right, 1);
        graphics.DrawLine(SystemPens.ControlLightLight, 1, 1, 1, bottom);
        graphics.DrawLine(SystemPens.ControlLight, right, 1, right, bottom);
        graphics.DrawLine(SystemPens.ControlLight, 1, bottom, right, bottom);

        // Short extra lines next to the visible bars; they depend on bar visibility, which is why
        // the HScroll and VScroll setters invalidate the whole control.
        if (vScrollBar.Visible)
            graphics.DrawLine(SystemPens.ControlLight, right - vScrollBar.Width, 1, right, 1);
        if (hScrollBar.Visible)
            graphics.DrawLine(SystemPens.ControlLight, 1, bottom - hScrollBar.Height, 1, bottom);
    }

    protected virtual void PaintLineForeground(Graphics graphics, Rectangle lineRect, int lineIndex)
    {
    }

    protected virtual void PaintLineText(Graphics graphics, Rectangle lineRect, int lineIndex)
    {
        graphics.DrawString(_Lines[lineIndex], Font, SystemBrushes.WindowText, lineRect, _StringFormat);
    }
    #endregion

    /// <summary>
    /// Arrow keys are handled here and return true, so they scroll the text instead of moving
    /// focus. Other keys go to the base class.
    /// </summary>
    protected override bool ProcessDialogKey(Keys keyData)
    {
        switch (keyData)
        {
            case Keys.Down:
                MoveDown(vScrollBar.SmallChange);
                return true;
            case Keys.Up:
                MoveUp(vScrollBar.SmallChange);
                return true;
            case Keys.Left:
                MoveLeft((int)Math.Ceiling(SpaceWidth));
                return true;
            case Keys.Right:
                MoveRight((int)Math.Ceiling(SpaceWidth));
                return true;
        }
        return base.ProcessDialogKey(keyData);
    }

    protected void RefreshTextWindow()
    {
        txtView.Refresh();
    }

    /// <summary>
    /// Negative positions become 0; the rest of the clamping happens in LeftPixel. Setting the
    /// bar's value normally reaches LeftPixel through hScrollBar_ValueChanged; when ScrollBars
    /// excludes horizontal, LeftPixel is also set directly.
    /// </summary>
    private void SetHorizontalPosition(int newPos)
    {
        if (newPos < 0)
            newPos = 0;

        hScrollBar.Value = newPos;

        if (((ScrollBars != ScrollBars.Both) && (ScrollBars != ScrollBars.Horizontal)))
            LeftPixel = newPos;
    }

    /// <summary>
    /// Same pattern as SetHorizontalPosition, for TopLine and the vertical bar.
    /// </summary>
    private void SetVerticalPosition(int newPos)
    {
        if (newPos < 0)
            newPos = 0;

        vScrollBar.Value = newPos;

        if (((ScrollBars != ScrollBars.Both) && (ScrollBars != ScrollBars.Vertical)))
            TopLine = newPos;
    }

    /// <summary>
    /// Visible line count is marked stale only when the height changes, since width does not affect
    /// it. Bars are resized to match the view.
    /// </summary>
    protected virtual void SetViewSize(int newWidth, int newHeight)
    {
        int oldHeight = txtView.Height;

        txtView.Size = new Size(newWidth, newHeight);

        if (oldHeight != txtView.Height)
            _NeedToCalculateVisibleLineCount = true;

        vScrollBar.Height = newHeight;
        hScrollBar.Width = newWidth;

        SetHorizontalScrollBarLargeChange();
    }

    /// <summary>
    /// Base handling runs first. For WM_MOUSEWHEEL the high word of WParam is the signed wheel
    /// delta and LParam holds the pointer's screen x and y. Any exception is logged and not
    /// rethrown.
    /// </summary>
    protected override void WndProc(ref System.Windows.Forms.Message m)
    {
        try
        {
            base.WndProc(ref m);

            if (m.Msg == WM_MOUSEWHEEL)
            {
                MouseButtons mouseButtons = NativeMethods.TranslateMouseButtons(m.WParam);
                int delta = DevExpress.SolriNex.Core.Logic.HI(m.WParam.ToInt32());
                int x = DevExpress.SolriNex.Core.Logic.LO(m.LParam.ToInt32());
                int y = DevExpress.SolriNex.Core.Logic.HI(m.LParam.ToInt32());

                MouseWheelScrolled(delta, mouseButtons, x, y);
            }
        }
        catch (Exception exc)
        {
            Log.SendException(exc);
        }
    }

    #region Public Properties
    /// <summary>
    /// Calls may nest; scroll bars catch up only when the outermost EndViewAdjust brings the count
    /// back to 0.
    /// </summary>
    public void BeginViewAdjust()
    {
        _AdjustingView++;
    }

    public void EndViewAdjust()
    {
        _AdjustingView--;
        if (_AdjustingView == 0)
        {
            UpdateScrollBars();
        }
    }

    public bool AdjustingView
    {
        get { return _AdjustingView > 0; }
    }

    public Size GetIdealSize()
    {
        if (_Lines == null)
            return Size.Empty;

        Graphics g = Graphics.FromHwnd(txtView.Handle);
        if (g == null)
            return Size.Empty;

        int longestStringLength = 0;
        int i, curLength;
        for (i = 0; i < _Lines.Length; i++)
        {
            curLength = (int)Math.Ceiling(GetTextWidth(g, _Lines[i]));
            if (curLength > longestStringLength)
                longestStringLength = curLength;
        }

        int BORDER = INT_LeftMargin;
        return new Size(BORDER + 2 + longestStringLength + 2, BORDER + 2 + LineHeight * _Lines.Length + 2);
    }


    /// <summary>
    /// TopLine clamps the amount; the bar is then set to the clamped value. Negative amounts scroll
    /// up, which MoveUp relies on.
    /// </summary>
    public void MoveDown(int amount)
    {
        TopLine += amount;
        vScrollBar.Value = TopLine;
    }

    public void MoveUp(int amount)
    {
        MoveDown(-amount);
    }

    public void MoveLeft(int amount)
    {
        MoveRight(-amount);
    }

    /// <summary>
    /// Negative amounts scroll left, which MoveLeft relies on; LeftPixel clamps the result.
    /// </summary>
    public void MoveRight(int amount)
    {
        LeftPixel += amount;
        hScrollBar.Value = LeftPixel;
    }

    protected virtual int AvailableHorizontalPixels
    {
        get { return txtView.Width; }
    }

    protected virtual int AvailableVerticalPixels
    {
        get { return txtView.Height; }
    }

    protected bool HScroll
    {
        get { return hScrollBar.Visible; }
        // Changing visibility resizes the text view and repaints the whole control, including the
        // border.
        set
        {
            if (hScrollBar.Visible == value)
                return;

            hScrollBar.Visible = value;
            SizeControls();
            Invalidate();
        }
    }

    protected int HScrollHeight
    {
        get { return hScrollBar.Visible ? hScrollBar.Height : 0; }
    }

    protected void InvalidateSpaceWidth()
    {
        // -1 tells SpaceWidth to measure again on the next read.
        _SpaceWidth = -1;
    }

    protected bool VScroll
    {
        get { return vScrollBar.Visible; }
        set
        {
            if (vScrollBar.Visible == value)
                return;

            vScrollBar.Visible = value;
            SizeControls();
            Invalidate();
        }
    }

    protected int VScrollWidth
    {
        get { return vScrollBar.Visible ? vScrollBar.Width : 0; }
    }

    public Color BorderColor
    {
        get { return _BorderColor; }
        set
        {
            if (_BorderColor == value)
                return;
            _BorderColor = value;
            Invalidate();
        }
    }

    public Rectangle ClientRectangle
    {
        get
        {
            return new Rectangle(0, 0, AvailableHorizontalPixels, AvailableVerticalPixels);
        }
    }

    /// <summary>
    /// Assigning the current unclamped value does nothing. Otherwise the value is clamped, copied
    /// to the bar unless the change came from the bar or a view adjust is in progress, and the text
    /// panel repaints.
    /// </summary>
    public int LeftPixel
    {
        get
        {
            return _LeftPixel;
        }
        set
        {
            if (_LeftPixel == value)
                return;

            _LeftPixel = GetValidLeftPixel(value);

            if (!(_SettingLeftPixelFromScroll || AdjustingView))
                // Prevent 'stack overflow' like cyclic redundancy.
                hScrollBar.Value = _LeftPixel;

            txtView.Invalidate();
        }
    }

    /// <summary>
    /// 0 until Text has been set.
    /// </summary>
    public int LineCount
    {
        get
        {
            if (_Lines == null)
                return 0;
            return _Lines.Length;
        }
    }

    public virtual int LineHeight
    {
        get
        {
            if (_NeedToCalculateLineHeight)
                CalculateLineHeight();
            return _LineHeight;
        }
    }

    /// <summary>
    /// Returns the viewer's own array; changing its items does not trigger any recalculation or
    /// repaint.
    /// </summary>
    public string[] Lines
    {
        get { return _Lines; }
    }

    public int LongestLine
    {
        get
        {
            if (_NeedToCalculateLongestLine)
                CalculateLongestLine();
            return _LongestLine;
        }
    }

    /// <summary>
    /// Each mode shows or hides the bars right away; ShowScrollBarsIfNecessary may later hide a bar
    /// the content doesn't need.
    /// </summary>
    public ScrollBars ScrollBars
    {
        get { return _ScrollBars; }
        set
        {
            if (_ScrollBars == value)
                return;

            _ScrollBars = value;

            switch (_ScrollBars)
            {
                case ScrollBars.None:
                    HScroll = false;
                    VScroll = false;
                    break;
                case ScrollBars.Both:
                    HScroll = true;
                    VScroll = true;
                    break;
                case ScrollBars.Vertical:
                    HScroll = false;
                    VScroll = true;
                    break;
                case ScrollBars.Horizontal:
                    HScroll = true;
                    VScroll = false;
                    break;
            }
        }
    }

    [Browsable(true)]
    public override string Text
    {
        get { return _Text; }
        set
        {
            if (_Text == value)
                return;

            // Longest line must be marked stale before LongestLine is read below for the bar
            // maximum.
            _NeedToCalculateLongestLine = true;

            // Turning CRLF into a single CR first keeps Split from producing an empty line between
            // CR and LF. Example: "a\r\nb\nc" becomes "a\rb\nc" and then the lines "a", "b" and
            // "c".
            _Text = value.Replace("\r\n", "\r");
            _Lines = _Text.Split(new char[] { '\r', '\n' });

            // Set on the field directly, skipping the setter's clamp and bar update;
            // SetVerticalPosition below updates the bar.
            _TopLine = 0;
            InvalidateSpaceWidth();

            // Vertical maximum is the line count and horizontal maximum is the longest line's
            // pixel width.
            vScrollBar.Maximum = _Lines.Length;
            hScrollBar.Maximum = LongestLine;

            SetHorizontalPosition(0);
            SetVerticalPosition(0);

            txtView.Invalidate();

            ShowScrollBarsIfNecessary();
            LinesChanged();
        }
    }

    /// <summary>
    /// Same rules as LeftPixel: unclamped equality returns early, the value is clamped, and the bar
    /// is updated unless the change came from it or a view adjust is in progress.
    /// </summary>
    public int TopLine
    {
        get
        {
            return _TopLine;
        }
        set
        {
            if (_TopLine == value)
                return;

            _TopLine = GetValidTopLine(value);

            if (!(_SettingTopLineFromScroll || AdjustingView))
                // Prevent 'stack overflow' like cyclic redundancy.
                vScrollBar.Value = _TopLine;

            txtView.Invalidate();
        }
    }

    /// <summary>
    /// Pushes the stored position into both bars after a batch of view changes.
    /// </summary>
    void UpdateScrollBars()
    {
        hScrollBar.Value = _LeftPixel;
        vScrollBar.Value = _TopLine;
    }
    public Control PrimaryViewControl
    {
        get
        {
            return txtView;
        }
    }

    public int VisibleLineCount
    {
        get
        {
            if (_NeedToCalculateVisibleLineCount)
                CalculateVisibleLineCount();
            return _VisibleLineCount;
        }
    }
    #endregion

    #region Event Handlers
    /// <summary>
    /// Font changes alter line height, line width and how many lines fit, so all three caches are
    /// marked stale before the bars are rechecked.
    /// </summary>
    private void txtView_FontChanged(object sender, EventArgs e)
    {
        _NeedToCalculateLineHeight = true;
        _NeedToCalculateVisibleLineCount = true;
        _NeedToCalculateLongestLine = true;
        ShowScrollBarsIfNecessary();
    }

    float SpaceWidth
    {
        get
        {
            if (_SpaceWidth == -1)
                CalculateSpaceWidth(null);
            return _SpaceWidth;
        }
    }

    void txtView_KeyDown(object sender, KeyEventArgs e)
    {
        switch (e.KeyData)
        {
            // Page Down and Page Up move by LargeChange, the number of whole lines that fit.
            case Keys.Next:
                MoveDown(vScrollBar.LargeChange);
                break;
            case Keys.Prior:
                MoveUp(vScrollBar.LargeChange);
                break;
            case Keys.Down:
                MoveDown(vScrollBar.SmallChange);
                break;
            case Keys.Up:
                MoveUp(vScrollBar.SmallChange);
                break;
            case Keys.Left:
                MoveLeft((int)Math.Ceiling(SpaceWidth));
                break;
            case Keys.Right:
                MoveRight((int)Math.Ceiling(SpaceWidth));
                break;
            case Keys.Control | Keys.Home:
                SetHorizontalPosition(0);
                SetVerticalPosition(0);
                break;
            case Keys.Home:
                SetHorizontalPosition(0);
                break;
            // Jumps to the vertical maximum, the line count; TopLine then clamps that to its
            // highest valid value.
            case Keys.Control | Keys.End:
                SetHorizontalPosition(0);
                SetVerticalPosition(vScrollBar.Maximum);
                break;
            case Keys.End:
                SetHorizontalPosition(hScrollBar.Maximum);
                break;
            // Unhandled keys return before Handled is set, so they pass on.
            default:
                return;
        }
        e.Handled = true;
    }

    private void txtView_Paint(object sender, PaintEventArgs e)
    {
        // Drawing is clipped to the text area; GetClientRect is virtual, so subclasses can narrow
        // it.
        Rectangle clientRectangle = GetClientRect();
        e.Graphics.SetClip(clientRectangle);
        PaintBackground(e.Graphics, clientRectangle);
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit;

        // Draws VisibleLineCount rows from TopLine on, including the partly shown last row.
        for (int i = TopLine; i < TopLine + VisibleLineCount; i++)
        {
            PaintLine(i, e);
        }
        OnPainted(e);
    }

    private void txtView_Resize(object sender, EventArgs e)
    {
        // Resizes made by SizeControls are skipped; only outside size changes recompute the layout
        // here.
        if (_UpdatingInternally)
            return;
        _NeedToCalculateVisibleLineCount = true;
        AdjustForResize();
        SetHorizontalScrollBarLargeChange();
        txtView.Invalidate();
    }

    private void txtView_Click(object sender, EventArgs e)
    {
        OnClick(e);
    }

    private void txtView_MouseClick(object sender, MouseEventArgs e)
    {
        OnMouseClick(e);
    }

    private void txtView_DoubleClick(object sender, EventArgs e)
    {
        OnDoubleClick(e);
    }

    private void txtView_MouseDoubleClick(object sender, MouseEventArgs e)
    {
        OnMouseDoubleClick(e);
    }

    private void txtView_MouseHover(object sender, EventArgs e)
    {
        OnMouseHover(e);
    }

    private void txtView_MouseMove(object sender, MouseEventArgs e)
    {
        OnMouseMove(e);
    }

    /// <summary>
    /// The flag stays set only while LeftPixel is assigned, and try/finally clears it even if the
    /// setter throws.
    /// </summary>
    private void hScrollBar_ValueChanged(object sender, EventArgs e)
    {
        _SettingLeftPixelFromScroll = true;
        try
        {
            LeftPixel = hScrollBar.Value;
        }
        finally
        {
            _SettingLeftPixelFromScroll = false;
        }
    }

    /// <summary>
    /// Same guard as hScrollBar_ValueChanged, for TopLine.
    /// </summary>
    private void vScrollBar_ValueChanged(object sender, EventArgs e)
    {
        _SettingTopLineFromScroll = true;
        try
        {
            TopLine = vScrollBar.Value;
        }
        finally
        {
            _SettingTopLineFromScroll = false;
        }
    }

    /// <summary>
    /// After the border is drawn, the scroll bars are moved back to the edges; the sizes they
    /// return are not needed here.
    /// </summary>
    private void TextViewer_Paint(object sender, PaintEventArgs e)
    {
        PaintBorder(e.Graphics);
        int dummy, dummy1;
        SizeScrollBars(out dummy, out dummy1);
    }

    private void TextViewer_Resize(object sender, EventArgs e)
    {
        // Repaints the whole control so the border is redrawn at the new size.
        Invalidate();
    }
    #endregion
}
