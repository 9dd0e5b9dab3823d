/*
 * Shows a code snippet with syntax colouring and outlines one or more emphasized source ranges
 * over it. ShowCode passes the language, the snippet's source origin, the text and the ranges to
 * the UI thread. The language service's token list is then split into per-line collections, and
 * each range is turned into view-relative coordinates and pixel margins. The paint overrides draw
 * emphasis bands, tokens (through SyntaxPainter and a per-column emphasis callback) and outline
 * boxes. Text or emphasis changes can start a timer-driven fade from a snapshot of the old image.
 * The font follows the editor font through global events.
 */
namespace DevExpress.SolriNex.UserControls
{
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Drawing.Printing;
    using System.Windows.Forms;

    using DevExpress.SolriNex.Common;
    using DevExpress.SolriNex.Core;
    using DevExpress.SolriNex.StructuralParser;
    using DevExpress.SolriNex.Text;
    using DevExpress.ZenmeRix.Controls.Utils;

    public class CodeView : TextViewer, ISupportInitialize
    {
        /// <summary>
        /// Holds one emphasized range in two coordinate systems plus its cached pixel margins.
        /// EmphasisRange is in source coordinates, where line numbers are counted from the snippet
        /// origin. AdjustedEmphasisRange uses zero-based view line indexes. The left and right
        /// positions are text widths in pixels, and -1 means they have not been computed yet.
        /// </summary>
        public class EmphasisData
        {
            public SourceRange EmphasisRange { get; set; }
            public SourceRange AdjustedEmphasisRange { get; set; }
            public float EmphasisRightPos { get; set; }
            public float EmphasisLeftPos { get; set; }

            public EmphasisData(SourceRange emphasisRange)
            {
                EmphasisRange = emphasisRange;
            }

            public EmphasisData() { }
        }

        /// <summary>
        /// Lets ShowCode marshal ProtectedShowCode through Control.Invoke when it is called off the
        /// UI thread.
        /// </summary>
        private delegate void ShowCodeHandler(SourcePoint topLeft, string code, string language, params SourceRange[] emphasisRange);
        private const int INT_LeftHighlightMargin = 2;
        private const int INT_RightHighlightMargin = 1;
        private const int INT_TransitionOpacityTravelStart = 0;
        private const int INT_TransitionOpacityTravelEnd = 255;
        /// <summary>
        /// Opacity runs from 0 to 255, and because the start is 0 the full travel equals the end
        /// value.
        /// </summary>
        private const int INT_TransitionOpacityTravel = INT_TransitionOpacityTravelEnd;
        /// <summary>
        /// Timer intervals in milliseconds. A key press during a fade switches to the slow
        /// interval. Opacity is still derived from elapsed time, so the fade keeps its total length
        /// and is only repainted less often.
        /// </summary>
        private const int INT_FastAnimationInterval = 10;
        private const int INT_SlowAnimationInterval = 250;
        
        private Font _BoldFont;
        private Timer _TransitionTimer;
        /// <summary>
        /// Time when the current fade began. AnimateTransition measures progress against it.
        /// </summary>
        private DateTime _StartTime;
        private int _TransitionTime = 900;
        /// <summary>
        /// Snapshot of the text taken before a change. PaintBackground draws it under the new text
        /// while a fade runs, and StopTransition disposes it.
        /// </summary>
        private Bitmap _OldTextImage;
        private AnimationSpeed _AnimationSpeed;
        private int _LineIndex;
        private string _LanguageID;
        /// <summary>
        /// Maps a zero-based line index to the TokenCollection of tokens on that line. It is
        /// cleared and refilled whenever lines are re-tokenized.
        /// </summary>
        protected Hashtable _TokensByLine = ZenmeRix.Collections.DictionaryFactory.CreateAdaptiveHash();
        protected int _LastTransitionOpacity;
        protected int _TransitionOpacity;
        protected bool _Transitioning;
        private bool _UseEditorFont;
        private bool _SettingFontInternally;
        /// <summary>
        /// Set by ProtectedShowCode so that the next EmphasisRange assignment recomputes even when
        /// the value is unchanged.
        /// </summary>
        bool _NeedToUpdateEmphasisRange;
        private List<EmphasisData> _EmphasisData;
        protected TokenCollection _Tokens;
        protected StringFormat _TabbedFormat;
        private SourcePoint _TopLeft;
        private TextChangeEffect _TextChangeEffect;
        /// <summary>
        /// Created once so the same delegate instance goes to every PaintForegroundTokens call.
        /// </summary>
        private EmphasisCallback _IsEmphasized;

        public CodeView()
        {
            _IsEmphasized = new EmphasisCallback(GetEmphasis);
            // MeasureTrailingSpaces makes GDI+ include trailing blanks in measured widths, so
            // whitespace-only prefixes used for margins measure wider than zero.
            _TabbedFormat = (StringFormat)TextViewer._StringFormat.Clone();
            _TabbedFormat.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces;
            _UseEditorFont = true;
            // _EmphasisData must exist before SetFontFromEditor, because the Font setter calls
            // CalculateEmphasisMargins, which iterates it.
            _EmphasisData = new List<EmphasisData>();

            SetFontFromEditor();

            // These are static event sources, so Dispose has to remove the same handlers, or the
            // global events would keep this control reachable.
            EventNexus.EditorFontChanged += new SimpleEventHandler(EventNexus_EditorFontChanged);
            EventNexus.LanguageOptionsChanged += new LanguageOptionsChangedEventHandler(EventNexus_LanguageOptionsChanged);
            EventNexus.FontAndColorPrefsChanged += new SimpleEventHandler(EventNexus_FontAndColorPrefsChanged);
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
            EventNexus.EditorFontChanged -= new SimpleEventHandler(EventNexus_EditorFontChanged);
            EventNexus.LanguageOptionsChanged -= new LanguageOptionsChangedEventHandler(EventNexus_LanguageOptionsChanged);
            EventNexus.FontAndColorPrefsChanged -= new SimpleEventHandler(EventNexus_FontAndColorPrefsChanged);
        }

        void EventNexus_EditorFontChanged(System.EventArgs ea)
        {
            SetFontFromEditor();
            // The margins are pixel widths measured with the font, so they go stale when the font
            // changes.
            CalculateEmphasisMargins();
            Invalidate(true);
        }
        void EventNexus_FontAndColorPrefsChanged(EventArgs ea)
        {
            SetFontFromEditor();
            CalculateEmphasisMargins();
            Invalidate(true);
        }
        void EventNexus_KeyPressedDuringAnimation(KeyPressedEventArgs ea)
        {
            // Any key press during a fade drops the repaint rate to the slow interval.
            // StartTransition resets it to fast for the next fade.
            this.AnimationSpeed = AnimationSpeed.Slow;
        }
        void EventNexus_LanguageOptionsChanged(LanguageOptionsChangedEventArgs ea)
        {
            TabSizeChanged();
            Invalidate(true);
        }
        void TransitionTimer_Tick(object sender, EventArgs e)
        {
            AnimateTransition();
        }
        /// <summary>
        /// Splits a token that spans several lines into one single-line token per line, preserving
        /// CategorizedToken.Category. Lines and columns are one-based, while map keys are
        /// zero-based. Inner lines are trimmed of surrounding whitespace. For example, "    abc  "
        /// (length 9) gets columns 5 to 8. A whitespace-only line such as "    " gives start 5 and
        /// end 1 and is skipped.
        /// </summary>
        private void AddMultiLineToken(Token token)
        {
            for (int lineIndex = token.Line; lineIndex <= token.EndLine; lineIndex++)
            {
                TokenCollection lineTokens = GetLineTokens(lineIndex - 1);
                int startColumn;
                int endColumn;
                string line = Lines[lineIndex - 1];
                if (lineIndex == token.Line)
                    startColumn = token.Column;
                else
                    startColumn = StringUtils.GetLeadingWhiteSpaceCharCount(line) + 1;

                if (lineIndex == token.EndLine)
                    endColumn = token.EndColumn;
                else
                    endColumn = line.Length - StringUtils.GetClosingWhiteSpaceCharCount(line) + 1;

                if (startColumn <= endColumn)
                {
                    Token insertToken = null;
                    CategorizedToken categorizedToken = token as CategorizedToken;
                    if (categorizedToken != null)
                    {
                        insertToken = new CategorizedToken(lineIndex, startColumn, lineIndex, endColumn, token.Type, token.Value);
                        ((CategorizedToken)insertToken).Category = categorizedToken.Category;
                    }
                    else
                        insertToken = new Token(lineIndex, startColumn, lineIndex, endColumn, token.Type, token.Value);

                    lineTokens.Add(insertToken);
                }
            }
        }
        private void AnimateTransition()
        {
            // Progress is elapsed time divided by TransitionTime. For example, 450 ms into a 900
            // ms fade gives 0.5.
            TimeSpan elapsed = DateTime.Now - _StartTime;
            float percentComplete = (float)elapsed.TotalMilliseconds / TransitionTime;
            // Past 100% the fade is stopped first. The opacity is still set to 255 below, but with
            // _Transitioning now false the setter does not refresh again.
            if (percentComplete > 1)
                StopTransition();

            TransitionOpacity = CalculateTransitionOpacity(percentComplete);
        }
        private void CalculateAdjustedEmphasisRanges()
        {
            foreach (EmphasisData data in _EmphasisData)
                CalculateAdjustedEmphasisRange(data);
        }
        private void CalculateAdjustedEmphasisRange(EmphasisData data)
        {
            data.EmphasisLeftPos = -1;
            data.EmphasisRightPos = -1;
            if (data.EmphasisRange == SourceRange.Empty)
            {
                data.AdjustedEmphasisRange = SourceRange.Empty;
                return;
            }

            SourcePoint adjustedStart;
            SourcePoint adjustedFinish;
            SourcePoint finishPoint = data.EmphasisRange.Bottom;
            SourcePoint startPoint = data.EmphasisRange.Top;

            int topLine = _TopLeft.Line;
            int topOffset = _TopLeft.Offset;
            if (_TopLeft == SourcePoint.Empty)
            {
                topLine = 1;
                topOffset = 1;
            }

            if (topLine == startPoint.Line)
                adjustedStart = new SourcePoint(0, startPoint.Offset - topOffset + 1);
            else if (topLine > startPoint.Line)
                adjustedStart = new SourcePoint(0, topOffset + 1);
            else
                adjustedStart = new SourcePoint(startPoint.Line - topLine, startPoint.Offset);

            if (topLine == finishPoint.Line)
                adjustedFinish = new SourcePoint(0, finishPoint.Offset - topOffset + 1);
            else if (topLine > finishPoint.Line)
                adjustedFinish = new SourcePoint(0, topOffset + 1);
            else
                adjustedFinish = new SourcePoint(finishPoint.Line - topLine, finishPoint.Offset);

            data.AdjustedEmphasisRange = new SourceRange(adjustedStart, adjustedFinish);
        }
        private void CalculateEmphasisMargins()
        {
            // Reading Handle creates the window handle if it does not exist yet, so margins can be
            // measured before the control is shown.
            Graphics graphics = Graphics.FromHwnd(Handle);
            if (graphics == null)
                return;

            if (Lines == null)
                return;

            try
            {
                foreach (EmphasisData data in _EmphasisData)
                    CalculateEmphasisMargins(graphics, data);
            }
            finally
            {
                graphics.Dispose();
            }
        }
        /// <summary>
        /// Computes one box that encloses the range on every non-blank line. The left edge is the
        /// narrowest leading-whitespace width, but on the start line it is the text before the
        /// start column if that is wider. The right edge is the widest line width, cut at the end
        /// column on the finish line. Blank and whitespace-only lines contribute nothing. If every
        /// line is skipped, both edges end up as 0.
        /// </summary>
        private void CalculateEmphasisMargins(Graphics graphics, EmphasisData data)
        {
            float emphasisLeftPos = float.MaxValue;
            float emphasisRightPos = 0;

            int finishLine = data.AdjustedEmphasisRange.Bottom.Line;
            int startLine = data.AdjustedEmphasisRange.Top.Line;
            int startColumn = data.AdjustedEmphasisRange.Top.Offset;
            int endColumn = data.AdjustedEmphasisRange.Bottom.Offset;

            // A negative line comes from a range that was not adjusted, such as a default
            // EmphasisData, so its margins stay as they are.
            if (startLine < 0 || finishLine < 0)
                return;

            // When the range ends below the last line, the loop stops at the last line, and
            // endColumn 0 keeps that line's full width.
            if (finishLine > Lines.Length - 1)
            {
                finishLine = Lines.Length - 1;
                endColumn = 0;
            }

            for (int i = startLine; i <= finishLine; i++)
            {
                string line = Lines[i];
                if (line == null)
                    continue;

                if (line.Length == 0)
                    continue;

                string prefix = StringUtils.GetLeadingWhiteSpace(line);
                if (prefix.Length == line.Length)
                    continue;

                float prefixWidth = GetTextWidth(graphics, prefix);

                if (i == startLine && startColumn > 1)
                {
                    if (startColumn > line.Length + 1)
                        startColumn = line.Length + 1;

                    string leftPrefix = line.Substring(0, startColumn - 1);
                    float width = GetTextWidth(graphics, leftPrefix);
                    if (width > prefixWidth)
                        prefixWidth = width;
                }
                if (prefixWidth < emphasisLeftPos)
                    emphasisLeftPos = prefixWidth;

                float lineWidth = GetTextWidth(graphics, line);
                if (i == finishLine && endColumn > 1)
                {
                    if (endColumn > line.Length + 1)
                        endColumn = line.Length + 1;

                    string rightSuffix = line.Substring(0, endColumn - 1);
                    float width = GetTextWidth(graphics, rightSuffix);
                    if (width < lineWidth)
                        lineWidth = width;
                }
                if (lineWidth > emphasisRightPos)
                    emphasisRightPos = lineWidth;
            }

            if (emphasisLeftPos == float.MaxValue)
                data.EmphasisLeftPos = 0;
            else
                data.EmphasisLeftPos = emphasisLeftPos;

            data.EmphasisRightPos = emphasisRightPos;
        }
        private float InBounds(float newOpacity, float minValue, float maxValue)
        {
            return Math.Max(Math.Min(newOpacity, maxValue), minValue);
        }
        /// <summary>
        /// Ease-in/ease-out curve: quadratic growth to the halfway point, then mirrored. At 0.25
        /// the result is 2*0.25*0.25 = 0.125, so opacity is 31. At 0.5 it is 127, and at 0.75 it is
        /// 1-0.125 = 0.875, so opacity is 223.
        /// </summary>
        private int CalculateTransitionOpacity(float percentComplete)
        {
            const float
                ITERATIONS = 2;
            percentComplete = InBounds(percentComplete, 0, 1);
            float result;
            if (percentComplete < .5f)
                result = (ITERATIONS * percentComplete) * percentComplete;
            else
            {
                float invertedComplete = 1 - percentComplete;
                result = 1 - ((ITERATIONS * invertedComplete) * invertedComplete);
            }
            float output = INT_TransitionOpacityTravel * result;
            return (int)InBounds(output, INT_TransitionOpacityTravelStart, INT_TransitionOpacityTravelEnd);
        }
        /// <summary>
        /// Rebuilt on every font change. If the bold variant cannot be created, the regular font is
        /// used instead.
        /// </summary>
        private void CreateBoldFont()
        {
            if (_BoldFont != null)
                _BoldFont.Dispose();

            try
            {
                _BoldFont = new Font(Font, FontStyle.Bold);
            }
            catch
            {
                _BoldFont = Font;
            }
        }
        /// <summary>
        /// Needs a non-empty _Tokens, which LinesChanged ensures by calling it only when GetTokens
        /// returns true. The current line's collection is cached, so consecutive tokens on one line
        /// skip the hashtable lookup. Multi-line tokens look up each of their own lines through
        /// AddMultiLineToken.
        /// </summary>
        private void DistributeTokensByLine()
        {
            int lastReadIndex = (_Tokens[0] as Token).Line - 1;
            TokenCollection lineTokens = GetLineTokens(lastReadIndex);

            foreach (Token token in _Tokens)
            {
                int tokenLineIndex = token.Line - 1;
                if (tokenLineIndex != lastReadIndex)
                {
                    lineTokens = GetLineTokens(tokenLineIndex);
                    lastReadIndex = tokenLineIndex;
                }
                if (token.EndLine != token.Line)
                    AddMultiLineToken(token);
                else
                    lineTokens.Add(token);
            }
        }
        private float GetEmphasisLeftPos(Graphics graphics, int lineIndex, EmphasisData data)
        {
            return GetEmphasisLeftPos(graphics, lineIndex, data.EmphasisLeftPos, data.AdjustedEmphasisRange);
        }
        /// <summary>
        /// Left edge of the emphasis box on one view line: the shared left margin minus 2 px
        /// padding. On the start line, when the text before the start column has non-whitespace,
        /// the edge moves right to that text's width minus 2. For "  foo(bar)" with start offset 7,
        /// the prefix is "  foo(".
        /// </summary>
        protected float GetEmphasisLeftPos(Graphics graphics, int lineIndex, float emphasisLeftPos, SourceRange range)
        {
            float lPos = emphasisLeftPos - INT_LeftHighlightMargin;
            if (lineIndex != range.Start.Line)
                return lPos;

            if (lineIndex >= Lines.Length)
                return lPos;

            string line = Lines[lineIndex];
            if (line == null || line.Length <= 0)
                return lPos;

            int offset = range.Start.Offset;
            // Offsets at or past the line end keep the shared margin, which keeps Substring within
            // bounds.
            if (offset <= 0 || offset >= line.Length)
                return lPos;

            string prefix = line.Substring(0, offset - 1);
            if (TextHasMoreThanWhiteSpace(prefix))
                lPos = GetTextWidth(graphics, prefix) - INT_LeftHighlightMargin;
            return lPos;
        }
        /// <summary>
        /// Same as GetEmphasisLeftPos, but without the shared margin: it returns 0 unless the line
        /// is the range's start line with an in-line offset. It measures the prefix even when the
        /// prefix is whitespace only.
        /// </summary>
        protected float GetRangeLeftPos(Graphics graphics, int lineIndex, SourceRange range)
        {
            float lPos = 0;
            if (lineIndex != range.Start.Line)
                return lPos;

            if (lineIndex >= Lines.Length)
                return lPos;

            string line = Lines[lineIndex];
            if (line == null || line.Length <= 0)
                return lPos;

            int offset = range.Start.Offset;
            if (offset <= 0 || offset >= line.Length)
                return lPos;

            string prefix = line.Substring(0, offset - 1);
            return GetTextWidth(graphics, prefix) - INT_LeftHighlightMargin;
        }
        private float GetEmphasisRightPos(Graphics graphics, int lineIndex, EmphasisData data)
        {
            return GetEmphasisRightPos(graphics, lineIndex, data.EmphasisLeftPos, data.EmphasisRightPos, data.AdjustedEmphasisRange);
        }
        /// <summary>
        /// Right edge on one view line: the shared right margin plus 1 px. On the end line it
        /// returns the left margin when the line is missing or blank or the offset is at most 1,
        /// which gives a zero-width box. When non-whitespace follows the end column, it returns the
        /// width of the text before that column plus 1.
        /// </summary>
        protected float GetEmphasisRightPos(Graphics graphics, int lineIndex, float emphasisLeftPos, float emphasisRightPos, SourceRange range)
        {
            float rPos = emphasisRightPos + INT_RightHighlightMargin;
            if (lineIndex != range.End.Line)
                return rPos;

            int offset = range.End.Offset;
            float emphasisLeftMargin = emphasisLeftPos - INT_LeftHighlightMargin;
            if (lineIndex >= Lines.Length)
                return emphasisLeftMargin;

            string line = Lines[lineIndex];
            if (line == null || line.Length <= 0 || offset <= 1)
                return emphasisLeftMargin;

            // An end offset past the line's end, including any position after the last character,
            // keeps the shared right margin.
            if (offset > line.Length + 1)
                return rPos;

            int newOffset = offset - 1;
            string suffix = line.Substring(newOffset, line.Length - newOffset);
            if (TextHasMoreThanWhiteSpace(suffix))
            {
                if (newOffset > 0)
                    rPos = GetTextWidth(graphics, line.Substring(0, newOffset)) + INT_RightHighlightMargin;
            }
            return rPos;
        }
        /// <summary>
        /// Right edge for a bare range, without the shared margins: the width of the text before
        /// the end column plus 1 px, or 0 when the line is not the end line or cannot be measured.
        /// </summary>
        protected float GetRangeRightPos(Graphics graphics, int lineIndex, SourceRange range)
        {
            float rPos = 0;
            if (lineIndex != range.End.Line)
                return rPos;

            int offset = range.End.Offset;
            float emphasisLeftMargin = 0;
            if (lineIndex >= Lines.Length)
                return emphasisLeftMargin;

            string line = Lines[lineIndex];
            if (line == null || line.Length <= 0 || offset <= 1)
                return emphasisLeftMargin;

            if (offset > line.Length + 1)
                return rPos;

            int newOffset = offset - 1;
            string suffix = line.Substring(newOffset, line.Length - newOffset);
            return GetTextWidth(graphics, line.Substring(0, newOffset)) + INT_RightHighlightMargin;
        }

        /// <summary>
        /// Returns the collection for a line, creating and registering an empty one on first use so
        /// tokens can be appended.
        /// </summary>
        private TokenCollection GetLineTokens(int lineIndex)
        {
            TokenCollection result;
            if (_TokensByLine.ContainsKey(lineIndex))
                result = GetTokenCollection(lineIndex);
            else
            {
                result = new TokenCollection();
                _TokensByLine.Add(lineIndex, result);
            }
            return result;
        }
        /// <summary>
        /// Measures with _TabbedFormat, so tabs expand to the current tab stops and trailing spaces
        /// are counted.
        /// </summary>
        protected override float GetTextWidth(Graphics graphics, string text, Font font)
        {
            return SyntaxPainter.GetTextWidth(graphics, text, font, _TabbedFormat);
        }
        /// <summary>
        /// Returns null for lines that have no tokens. PaintLineText passes that result straight to
        /// the painter.
        /// </summary>
        private TokenCollection GetTokenCollection(int lineIndex)
        {
            return _TokensByLine[lineIndex] as TokenCollection;
        }
        /// <summary>
        /// Re-tokenizes the whole text. The return value tells the caller whether
        /// DistributeTokensByLine may run, since that method reads _Tokens[0].
        /// </summary>
        private bool GetTokens()
        {
            _TokensByLine.Clear();

            // May assign the active language. Because _LanguageID is then non-empty, the
            // LanguageID setter's own call back into LinesChanged does not set it again.
            ValidateLanguageID();

            if (Text == null || Text == "")
                _Tokens = null;
            else if (ParserServices.HasLanguageService)
            {
                ILanguageService language = ParserServices.LanguageService;
                _Tokens = language.GetTokens(Text, _LanguageID);
            }

            return _Tokens != null && _Tokens.Count != 0;
        }
        /// <summary>
        /// Snapshots the current image before the new text is painted, so the fade can blend from
        /// it. A second call while a fade is running is ignored, so the first snapshot and start
        /// time are kept.
        /// </summary>
        private void StartTransition()
        {
            if (_Transitioning)
                return;

            _StartTime = DateTime.Now;
            _TransitionOpacity = INT_TransitionOpacityTravelStart;
            _Transitioning = true;

            _OldTextImage = GetTextImage();

            AnimationSpeed = AnimationSpeed.Fast;
            EventNexus.KeyPressed += new KeyPressedEventHandler(EventNexus_KeyPressedDuringAnimation);
            TransitionTimer.Enabled = true;
        }
        /// <summary>
        /// Undoes everything StartTransition set up, then repaints once at full opacity.
        /// </summary>
        private void StopTransition()
        {
            if (!_Transitioning)
                return;
                
            EventNexus.KeyPressed -= new KeyPressedEventHandler(EventNexus_KeyPressedDuringAnimation);
            TransitionTimer.Enabled = false;
            _Transitioning = false;
            if (_OldTextImage != null)
                _OldTextImage.Dispose();
            _OldTextImage = null;

            RefreshTextWindow();
        }
        /// <summary>
        /// True when the text contains any character that is not leading whitespace. An empty
        /// string gives false.
        /// </summary>
        private bool TextHasMoreThanWhiteSpace(string text)
        {
            return !(text.Length == StringUtils.GetLeadingWhiteSpaceCharCount(text));
        }
        private void ValidateLanguageID()
        {
            if (!ParserServices.HasLanguageService)
                return;

            ILanguageService language = ParserServices.LanguageService;
            if (_LanguageID == null || _LanguageID == string.Empty)
                LanguageID = language.Active;
        }
        /// <summary>
        /// Classifies a view line against one range. It returns Mixed, with rounded pixel bounds,
        /// when the line lies inside the adjusted range. It returns LowContrast when the line lies
        /// outside a non-empty range, and Normal when there is no range. The bounds stay -1 unless
        /// the result is Mixed.
        /// </summary>
        protected LineEmphasis GetLineEmphasis(Graphics graphics, int lineIndex, out int emphasisStartPos, out int emphasisEndPos, EmphasisData data)
        {
            emphasisStartPos = -1;
            emphasisEndPos = -1;
            if (data == null)
                return LineEmphasis.Normal;

            LineEmphasis result;
            if (data.EmphasisRange == SourceRange.Empty)
                result = LineEmphasis.Normal;
            else
            {
                if ((lineIndex >= data.AdjustedEmphasisRange.Start.Line) && (lineIndex <= data.AdjustedEmphasisRange.End.Line))
                {
                    result = LineEmphasis.Mixed;
                    emphasisStartPos = (int)Math.Round(GetEmphasisLeftPos(graphics, lineIndex, data));
                    emphasisEndPos = (int)Math.Round(GetEmphasisRightPos(graphics, lineIndex, data));
                }
                else
                    result = LineEmphasis.LowContrast;
            }
            return result;
        }
        protected virtual int GetTabSize(string languageID)
        {
            return SyntaxPainter.GetTabSize(languageID);
        }
        protected virtual void HorizontalLine(Graphics graphics, float yPos, float left, float right)
        {
            SyntaxPainter.HorizontalLine(graphics, yPos, left, right, _Transitioning, _TransitionOpacity, ref _LastTransitionOpacity);
        }
        protected override void CalculateSpaceWidth(Graphics graphics)
        {
            base.CalculateSpaceWidth(graphics);
            // The first tab stop is the tab size in spaces times the measured space width. For
            // example, 4 × 7.5 px gives 30 px.
            float firstStop = GetTabSize(_LanguageID) * _SpaceWidth;
            _TabbedFormat.SetTabStops(0, new Single[] { firstStop });
        }
        protected virtual void TabSizeChanged()
        {
            // Clearing the cached margins makes the EmphasisLeftPos and EmphasisRightPos
            // properties re-measure with the new tab stops.
            CalculateSpaceWidth(null); // Forces a recalc of the space width and TabbedFormat
            if (_EmphasisData == null)
                return;

            foreach (EmphasisData data in _EmphasisData)
            {
                data.EmphasisRightPos = -1;
                data.EmphasisLeftPos = -1;
            }
        }
        protected virtual void VerticalLine(Graphics graphics, float xPos, float top, float bottom)
        {
            SyntaxPainter.VerticalLine(graphics, xPos, top, bottom, _Transitioning, _TransitionOpacity, ref _LastTransitionOpacity);
        }
        /// <summary>
        /// Starts the fade before re-tokenizing, so the snapshot still shows the old text.
        /// </summary>
        protected override void LinesChanged()
        {
            if (_TextChangeEffect != TextChangeEffect.None)
                StartTransition();

            if (GetTokens())
                DistributeTokensByLine();
        }
        protected override void PaintBackground(Graphics graphics, Rectangle controlRect)
        {
            // While fading, the old snapshot becomes the background, and the new text is drawn
            // over it at the current opacity.
            if (_Transitioning && _OldTextImage != null)
                graphics.DrawImage(_OldTextImage, controlRect, controlRect, GraphicsUnit.Pixel);
        }
        /// <summary>
        /// Merges all ranges for one line. Mixed wins over LowContrast, which wins over Normal, and
        /// each range covering the line adds its pixel bounds, so overlapping boxes all get
        /// painted.
        /// </summary>
        protected override void PaintLineBackground(Graphics graphics, Rectangle lineRect, int lineIndex)
        {
            LineEmphasis emphasis = LineEmphasis.Normal;
            List<int> listEmphasisStart = new List<int>();
            List<int> listEmphasisEnd = new List<int>();

            if (_EmphasisData != null)
            {
                foreach (EmphasisData data in _EmphasisData)
                {
                    int emphasisStart = -1;
                    int emphasisEnd = -1;
                    LineEmphasis lineEmphasis = GetLineEmphasis(graphics, lineIndex, out emphasisStart, out emphasisEnd, data);
                    if (lineEmphasis == LineEmphasis.Mixed)
                    {
                        emphasis = lineEmphasis;
                        listEmphasisStart.Add(emphasisStart);
                        listEmphasisEnd.Add(emphasisEnd);
                    }
                    if (lineEmphasis == LineEmphasis.LowContrast && emphasis == LineEmphasis.Normal) //only set if normal
                        emphasis = lineEmphasis;
                }
            }

            SyntaxPainter.PaintLineBackground(
                graphics,
                lineRect,
                LeftPixel,
                emphasis,
                listEmphasisStart.ToArray(),
                listEmphasisEnd.ToArray(),
                DecreaseEmphasisBrush,
                EmphasisBrush,
                _Transitioning,
                _TransitionOpacity);
        }

        /// <summary>
        /// Draws each range's outline on one line: a top edge on the start line, a bottom edge on
        /// the end line and vertical sides on every line with width. It also draws step segments
        /// where the box's left edge moves out on the second line, or its right edge moves in on
        /// the last line. Positions are shifted by LeftPixel for horizontal scrolling.
        /// </summary>
        protected override void PaintLineForeground(Graphics graphics, Rectangle lineRect, int lineIndex)
        {
            if (_EmphasisData == null)
                return;

            foreach (EmphasisData data in _EmphasisData)
            {
                if (data.EmphasisRange == SourceRange.Empty)
                    continue;

                int startLine = data.AdjustedEmphasisRange.Start.Line;
                int endLine = data.AdjustedEmphasisRange.End.Line;

                if (lineIndex < startLine || lineIndex > endLine)
                    continue;

                float emphasisLeftPos = GetEmphasisLeftPos(graphics, lineIndex, data);
                float emphasisRightPos = GetEmphasisRightPos(graphics, lineIndex, data);
                float emphasisWidth = emphasisRightPos - emphasisLeftPos;

                float left = emphasisLeftPos - LeftPixel;
                float top = lineRect.Top;
                float right = left + emphasisWidth;
                float bottom = lineRect.Bottom - 1;

                if (emphasisWidth > 0)
                {
                    if (lineIndex == startLine)
                        HorizontalLine(graphics, top, left, right);
                }

                // On the second line, if the start line's left edge is further right, a top
                // segment joins the two left edges. When this is also the last line and the
                // previous left edge is not before this line's right edge, the segment stops at
                // this line's right side.
                if (lineIndex == (startLine + 1))
                {
                    float lastEmphasisLeftPos = GetEmphasisLeftPos(graphics, lineIndex - 1, data);
                    if (lastEmphasisLeftPos > emphasisLeftPos)
                    {
                        float aRight = right;
                        if ((lineIndex < endLine) || (lastEmphasisLeftPos < emphasisRightPos))
                            aRight = lastEmphasisLeftPos - LeftPixel;

                        HorizontalLine(graphics, top, emphasisLeftPos - LeftPixel, aRight);
                    }
                }
                if (lineIndex == endLine)
                {
                    if (emphasisWidth > 0)
                        HorizontalLine(graphics, bottom, left, right);

                    // On the last line of a multi-line box, when the line above extends further
                    // right, a segment is drawn 1 px above this line, from this box's right side
                    // (or from the previous left edge on a two-line box) out to the previous right
                    // edge.
                    if (startLine < endLine)
                    {
                        float lastEmphasisRightPos = GetEmphasisRightPos(graphics, lineIndex - 1, data);
                        if (lastEmphasisRightPos > emphasisRightPos)
                        {
                            float emphasisTop = top - 1;
                            if (emphasisWidth == 0)
                                emphasisTop += 0;

                            float lastEmphasisLeftPos = GetEmphasisLeftPos(graphics, lineIndex - 1, data);
                            float xStart = lastEmphasisLeftPos - LeftPixel;
                            if ((startLine + 1 < endLine) || (lastEmphasisLeftPos < emphasisRightPos))
                                xStart = right;

                            HorizontalLine(graphics, emphasisTop, xStart, lastEmphasisRightPos - LeftPixel);
                        }
                    }
                }
                if (emphasisWidth > 0)
                {
                    VerticalLine(graphics, left, top, bottom);
                    VerticalLine(graphics, right, top, bottom);
                }
            }
            return;

        }
        /// <summary>
        /// Per-column callback from the token painter. It uses _LineIndex, which PaintLineText sets
        /// just before painting. Only the first non-empty range is checked. Columns inside it get
        /// increased emphasis, and all other columns get decreased emphasis.
        /// </summary>
        protected virtual CodeEmphasis GetEmphasis(int column)
        {
            foreach (EmphasisData data in _EmphasisData)
            {
                if (data.EmphasisRange == SourceRange.Empty)
                    continue;

                SourcePoint point = new SourcePoint(_LineIndex, column);
                if ((point >= data.AdjustedEmphasisRange.Top) && (point < data.AdjustedEmphasisRange.Bottom))
                    return CodeEmphasis.IncreaseEmphasis;

                return CodeEmphasis.DecreaseEmphasis;
            }

            return CodeEmphasis.Normal;
        }
        protected override void PaintLineText(Graphics graphics, Rectangle lineRect, int lineIndex)
        {
            // Must be stored before PaintForegroundTokens runs, because GetEmphasis reads it
            // during that call.
            _LineIndex = lineIndex;
            // -1 marks an invalidated space width, for example after a font change. It is measured
            // lazily here, where a Graphics is available.
            if (_SpaceWidth == -1)
                CalculateSpaceWidth(graphics);

            SyntaxPainter.PaintForegroundTokens(
                graphics,
                lineRect,
                GetTokenCollection(lineIndex),
                Lines[lineIndex],
                _LanguageID,
                Font,
                BoldFont,
                _SpaceWidth,
                _Transitioning,
                _TransitionOpacity,
                _TabbedFormat,
                _IsEmphasized);
        }

        /// <summary>
        /// Does nothing until the host is initialized. The internal flag lets the assignment
        /// through the Font setter, which otherwise ignores changes while UseEditorFont is true.
        /// </summary>
        public void SetFontFromEditor()
        {
            if (!SolriNex.Initialized)
                return;

            if (_UseEditorFont)
            {
                _SettingFontInternally = true;
                try
                {
                    Font = SolriNex.VSSettings.Font;
                }
                finally { _SettingFontInternally = false; }
            }
        }
        public void ShowCode(string code, string language)
        {
            ShowCode(SourcePoint.Empty, code, language);
        }
        public void ShowCode(SourcePoint topLeft, string code, string language)
        {
            ShowCode(topLeft, code, language, SourceRange.Empty);
        }
        /// <summary>
        /// Calls on a disposed control are dropped. Calls from other threads block on Invoke until
        /// the UI thread has applied the code.
        /// </summary>
        public void ShowCode(SourcePoint topLeft, string code, string language, params SourceRange[] emphasisRanges)
        {
            if (Disposing || IsDisposed)
                return;

            if (InvokeRequired)
                Invoke(new ShowCodeHandler(ProtectedShowCode), new object[] { topLeft, code, language, emphasisRanges });
            else
                ProtectedShowCode(topLeft, code, language, emphasisRanges);
        }
        /// <summary>
        /// Order matters. The language is set before the text, so tokenizing uses it. The origin is
        /// set before adjustment, and the old ranges are cleared before the text changes, so
        /// nothing uses stale ranges. Adjustment and margin measuring run last, once both text and
        /// origin are set.
        /// </summary>
        protected void ProtectedShowCode(SourcePoint topLeft, string code, string language, params SourceRange[] emphasisRanges)
        {
            _NeedToUpdateEmphasisRange = true;
            LanguageID = language;
            _TopLeft = topLeft;
            _EmphasisData.Clear();
            Text = code;
            foreach (SourceRange emphasisRange in emphasisRanges)
                _EmphasisData.Add(new EmphasisData(emphasisRange));

            CalculateAdjustedEmphasisRanges();
            CalculateEmphasisMargins();
        }
        /// <summary>
        /// Adjusts the scroll position to make sure the displayed emphasis range is visible.
        /// </summary>
        public void MakeSureEmphasisIsVisible()
        {
            MakeSureEmphasisIsVisible(SourceRange.Empty);
        }
        /// <summary>
        /// Adjusts the scroll position to make sure the displayed emphasis range is visible.
        /// </summary>
        /// <param name="oldEmphasisRange">Passing an existing emphasis range indicates preference for displaying the emphasized text as it appeared before this method was run (mitigating the repositioning of the viewport).</param>
        public void MakeSureEmphasisIsVisible(SourceRange oldEmphasisRange)
        {
            if (_EmphasisData == null || _EmphasisData.Count == 0)
                return;

            MakeSureEmphasisIsVisible(oldEmphasisRange, _EmphasisData[0]);
        }
        /// <summary>
        /// Adjusts the scroll position to make sure the displayed emphasis range is visible.
        /// </summary>
        /// <param name="oldEmphasisRange">Passing an existing emphasis range indicates preference for displaying the emphasized text as it appeared before this method was run (mitigating the repositioning of the viewport).</param>
        public void MakeSureEmphasisIsVisible(SourceRange oldEmphasisRange, EmphasisData data)
        {
            // Scrolling is reset to the origin first, and all changes are grouped between
            // BeginViewAdjust and EndViewAdjust.
            BeginViewAdjust();
            try
            {
                int oldTopLine = TopLine;
                int oldLeftPixel = LeftPixel;
                TopLine = 0;
                LeftPixel = 0;
                int emphasisStartLine = data.EmphasisRange.Start.Line;
                int emphasisEndLine = data.EmphasisRange.End.Line - _TopLeft.Line;
                int emphasisTopLine = data.EmphasisRange.Start.Line - _TopLeft.Line;
                int buffer = 3;
                if (emphasisEndLine > VisibleLineCount - buffer)
                {
                    int lineCandidate = emphasisEndLine - VisibleLineCount + buffer;
                    emphasisStartLine = lineCandidate;
                    if ((oldEmphasisRange != SourceRange.Empty) && (oldTopLine > lineCandidate) && (oldTopLine <= emphasisTopLine))
                        emphasisStartLine = oldTopLine;

                    if (emphasisStartLine > emphasisTopLine)
                        emphasisStartLine = emphasisTopLine;

                    TopLine = emphasisStartLine;
                }
                int emphasisStartColumn = data.AdjustedEmphasisRange.Start.Line + LeftPixel;
                float emphasisLeftPos = EmphasisLeftPos;
                float emphasisRightPos = EmphasisRightPos;
                int emphasisEndPos = (int)emphasisRightPos;
                int emphasisEndMargin = 24;
                // If the right edge is within 24 px of the client width, the view scrolls just
                // enough to restore that margin, but never past the emphasis left edge. Width 400
                // and right 450 give 74. Bounds come from the first range's cached margins.
                if (emphasisEndPos > ClientRectangle.Width - emphasisEndMargin)
                {
                    emphasisStartColumn = emphasisEndMargin + emphasisEndPos - ClientRectangle.Width;
                    if (emphasisStartColumn > emphasisLeftPos)
                        emphasisStartColumn = (int)emphasisLeftPos;
                    LeftPixel = emphasisStartColumn;
                }
            }
            finally
            {
                EndViewAdjust();
            }
        }

        /// <summary>
        /// Replaces all ranges at once. Unlike the EmphasisRange setter, it does not start a fade.
        /// A null argument leaves the current ranges unchanged.
        /// </summary>
        public void SetEmphasisRanges(IEnumerable<SourceRange> ranges)
        {
            if (ranges == null)
                return;

            if (_EmphasisData == null)
                _EmphasisData = new List<EmphasisData>();
            _EmphasisData.Clear();
            foreach (SourceRange emphasisRange in ranges)
                _EmphasisData.Add(new EmphasisData(emphasisRange));
            CalculateAdjustedEmphasisRanges();
            CalculateEmphasisMargins();
            Invalidate(true);
            return;
        }

        // Properties
        protected Font BoldFont
        {
            get
            {
                if (_BoldFont == null)
                    CreateBoldFont();

                return _BoldFont;
            }
        }
        protected Pen BorderPen
        { 
            get 
            { 
                return SyntaxPainter.GetBorderPen(_Transitioning, _TransitionOpacity, ref _LastTransitionOpacity);
            } 
        }
        /// <summary>
        /// Returns no brush here. Subclasses that want coloured emphasis bands override this and
        /// EmphasisBrush.
        /// </summary>
        protected virtual Brush DecreaseEmphasisBrush 
        { 
            get { return null; } 
        }
        protected Brush DefaultBackBrush
        {
            get
            {
                return SyntaxPainter.GetDefaultBackBrush(_Transitioning, _TransitionOpacity);
            }
        }
        protected virtual Brush EmphasisBrush 
        { 
            get { return null; } 
        }
        /// <summary>
        /// Returns the first range's left margin. If any range still holds the -1 sentinel, it
        /// first re-measures every range.
        /// </summary>
        protected float EmphasisLeftPos
        {
            get
            {
                if (_EmphasisData == null || _EmphasisData.Count == 0)
                    return -1;

                EmphasisData result = _EmphasisData[0];
                foreach (EmphasisData data in _EmphasisData)
                {
                    if (data.EmphasisLeftPos == -1)
                    {
                        CalculateEmphasisMargins();
                        break;
                    }
                }
                return result.EmphasisLeftPos;
            }
        }
        protected float EmphasisRightPos
        {
            get
            {
                if (_EmphasisData == null || _EmphasisData.Count == 0)
                    return -1;

                EmphasisData result = _EmphasisData[0];
                foreach (EmphasisData data in _EmphasisData)
                {
                    if (data.EmphasisRightPos == -1)
                    {
                        CalculateEmphasisMargins();
                        break;
                    }
                }
                return result.EmphasisRightPos;
            }
        }
        protected Brush DecreasedEmphasisBackBrush
        { 
            get 
            { 
                return SyntaxPainter.GetDecreasedEmphasisBackBrush(_Transitioning, _TransitionOpacity);
            } 
        }
        protected int TokenCount
        {
            get
            {
                return _Tokens == null ? 0 : _Tokens.Count;
            }
        }
        /// <summary>
        /// Only a running fade triggers a repaint. Setting it while idle just stores the value.
        /// </summary>
        protected int TransitionOpacity
        {
            get { return _TransitionOpacity; }
            set
            {
                if (_TransitionOpacity == value)
                    return;

                _TransitionOpacity = value;
                if (_Transitioning)
                    RefreshTextWindow();
            }
        }
        /// <summary>
        /// Created on first use, starting at the fast interval.
        /// </summary>
        protected Timer TransitionTimer
        {
            get
            {
                if (_TransitionTimer == null)
                {
                    _TransitionTimer = new Timer();
                    _TransitionTimer.Interval = INT_FastAnimationInterval;
                    _TransitionTimer.Tick += new EventHandler(TransitionTimer_Tick);
                }
                return _TransitionTimer;
            }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AnimationSpeed AnimationSpeed
        {
            get { return _AnimationSpeed; }
            set
            {
                if (_AnimationSpeed == value)
                    return;
                _AnimationSpeed = value;
                if (_AnimationSpeed == AnimationSpeed.Fast)
                    TransitionTimer.Interval = INT_FastAnimationInterval;
                else
                    TransitionTimer.Interval = INT_SlowAnimationInterval;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public SourceRange EmphasisRange
        {
            get
            {
                if (_EmphasisData == null || _EmphasisData.Count == 0)
                    return SourceRange.Empty;

                return _EmphasisData[0].EmphasisRange;
            }
            // Works on the first entry, creating it if needed. Assigning an equal value is ignored
            // unless ProtectedShowCode has asked for a refresh. A configured TextChangeEffect
            // starts a fade before the range changes.
            set
            {
                if (_EmphasisData == null)
                    _EmphasisData = new List<EmphasisData>();

                if (_EmphasisData.Count == 0)
                    _EmphasisData.Add(new EmphasisData());

                EmphasisData data = _EmphasisData[0];
                if (data.EmphasisRange == value && !_NeedToUpdateEmphasisRange)
                    return;

                if (_TextChangeEffect != TextChangeEffect.None)
                    StartTransition();

                _NeedToUpdateEmphasisRange = false;
                data.EmphasisRange = value;
                CalculateAdjustedEmphasisRanges();
                CalculateEmphasisMargins();
                Invalidate(true);
            }
        }
        [Description("Gets or sets the Font for this control. Attempts to change the font will be ignored if the UseEditorFont property is true.")]
        [Category("Appearance")]
        public override Font Font
        {
            get
            {
                return base.Font;
            }
            // Assignments from outside are ignored while UseEditorFont is true. After a change,
            // the bold font, space width and margins are all rebuilt.
            set
            {
                if (!_SettingFontInternally)
                    if (_UseEditorFont)
                        return;

                base.Font = value;
                CreateBoldFont();
                InvalidateSpaceWidth();
                CalculateEmphasisMargins();
                Invalidate(true);
            }
        }
        public string LanguageID
        {
            get { return _LanguageID; }
            // Tab size depends on the language, so it is recomputed every time. Existing tokens
            // are produced again for the new language.
            set
            {
                if (_LanguageID == value)
                    return;
                _LanguageID = value;
                TabSizeChanged();
                if (TokenCount > 0)
                {
                    LinesChanged();
                    Invalidate(true);
                }
            }
        }
        [Category("Appearance")]
        [DefaultValue(true)]
        [Description("Determines whether this control uses the Visual Studio editor font.")]
        public bool UseEditorFont
        {
            get { return _UseEditorFont; }
            // Turning it on applies the editor font at once. Turning it off keeps the current font
            // until the next assignment.
            set
            {
                if (_UseEditorFont == value)
                    return;
                _UseEditorFont = value;
                SetFontFromEditor();
            }
        }

        public TextChangeEffect TextChangeEffect
        {
            get { return _TextChangeEffect; }
            set
            {
                if (_TextChangeEffect == value)
                    return;
                _TextChangeEffect = value;
            }
        }
        public int TransitionTime
        {
            // Values of zero or less read back as 1 ms, which keeps AnimateTransition from
            // dividing by zero.
            get
            {
                if (_TransitionTime <= 0)
                    _TransitionTime = 1;
                return _TransitionTime;
            }
            set { _TransitionTime = value; }
        }
        public SourcePoint TopLeftSourcePoint
        {
            get
            {
                return _TopLeft;
            }
        }

        #region ISupportInitialize Members

        public void BeginInit()
        {
            // do nothing
        }

        /// <summary>
        /// Applies the editor font once designer initialization has finished.
        /// </summary>
        public void EndInit()
        {
            SetFontFromEditor();
        }

        #endregion
    }
}
