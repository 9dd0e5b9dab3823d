/*
 * Builds a read-only code preview of a tree-list node's source in a CodeView, with the node's
 * ranges highlighted, and optionally sets a header label and icon from the node's parent element.
 * The public ShowNodeInCodeView overloads reduce a tree node to its leaf, read its INodeInfo tag
 * and hand it to the private overload, which asks GetPreviewCodeInfo for the text and ranges. The
 * _Last fields persist between calls as a cache. A repeat of the same leaf node is skipped, and a
 * repeat of the same text only moves the emphasis. ClearCodeView empties the view and resets that
 * cache.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.TextBuffers;
using System.Windows.Forms;
using System.Collections.Generic;

namespace DevExpress.SolriNex.UserControls
{
    public partial class CodeVisualizer
    {
        /// <summary>
        /// Leaf node shown last, so re-selecting it does nothing; reset to null whenever the view
        /// is cleared or the tag has no INodeInfo.
        /// </summary>
        TreeListNode _LastNodePreviewed;
        /// <summary>
        /// Start point, text and language of the last full ShowCode call; when all three match the
        /// next preview, only the emphasis is updated.
        /// </summary>
        SourcePoint _LastTextStart;
        string _LastPreviewCode;
        string _LastLanguageID;
        bool _UseNameRangeForEmphasis = true;

        private static void ShowIcon(PictureBox icon, IElement parent)
        {
            if (icon == null || parent == null)
                return;
            int imageIndex = parent.ImageIndex;
            // ImageIndex -1 means the element has no image: the box shrinks to a 4-pixel spacer
            // instead of a 22-pixel icon slot.
            if (imageIndex == -1)
            {
                icon.Width = 4;
                icon.Image = null;
            }
            else
            {
                icon.Width = 22;
                System.Windows.Forms.ImageList images = SharedImages.List;
                icon.Image = images.Images[imageIndex];
            }
        }
        /// <summary>
        /// Picks the first available range in a fixed order: the language element's header block,
        /// then the element's first range, then its first name range, else SourceRange.Empty.
        /// </summary>
        private TextRange GetTextRange(IElement element, bool canConvertToLanguageElement)
        {
            if (canConvertToLanguageElement)
            {
                LanguageElement languageElement = element.ToLanguageElement();
                if (languageElement != null)
                    return languageElement.GetFullBlockRange(BlockElements.HeaderBlock);
            }
            if (element.Ranges.Count > 0)
                return element.Ranges[0];
            if (element.NameRanges.Count > 0)
                return element.FirstNameRange;
            return SourceRange.Empty;
        }
        private string GetPreviewCode(LineReaderBase lineReader, int startLine, int endLine)
        {
            if (lineReader == null)
                return string.Empty;
            // Takes every line from startLine to endLine of the file as one string; with no reader
            // the preview is empty rather than null.
            string text = lineReader.GetLines(startLine, endLine);
            return text;
        }
        private LineReaderBase GetLineReader(SourceFile file)
        {
            if (file == null)
                return null;
            return LineReaderFactory.CreateLineTextHelper(file);
        }
        CodeViewPreviewInfo GetPreviewCodeInfoFromRange(INodeInfo nodeInfo)
        {
            if (nodeInfo == null)
                return null;
            SourceFile file = nodeInfo.File;
            if (file == null)
                return null;
            LineReaderBase lineReader = GetLineReader(file);
            string previewCode = GetPreviewCode(lineReader, nodeInfo.Range.Start.Line, nodeInfo.Range.End.Line);
            CodeViewPreviewInfo info = new CodeViewPreviewInfo
            {
                PreviewCode = previewCode,
                CodePreviewStartLine = nodeInfo.Range.Start.Line,
                EmphasisRange = SourceRange.Empty,
                Parent = null,
            };
            SourceRange nodeRange = nodeInfo.Range;
            // Re-expresses the range relative to its own start point, so the parent-relative range
            // begins at the top of the preview text.
            nodeRange = nodeRange.ExtractFromDocument(nodeInfo.Range.Start);
            info.RelativeToParentRange = nodeRange;
            return info;
        }
        SourceRange AdjustEmphasisRange(SourceRange range)
        {
            // Applied to every emphasis range before it reaches the view, matching the preview
            // start being moved up one line below.
            return range.OffsetRange(-1, 0);
        }
        void ShowNodeInCodeView(CodeView codeView, LabelControl header, PictureBox icon, INodeInfo nodeInfo)
        {
            CodeViewPreviewInfo info = GetPreviewCodeInfo(nodeInfo);
            if (info == null)
            {
                return;
            }
            int start = info.CodePreviewStartLine - 1;
            if (start < 1)
                start = 1;
            SourcePoint start2 = new SourcePoint(start, 1);
            // BeginViewAdjust is paired with EndViewAdjust in the finally block, so the view is
            // released even if ShowCode throws.
            codeView.BeginViewAdjust();
            try
            {
                // Same start, text and language means the displayed code is unchanged, so
                // redrawing is skipped and only the highlight moves.
                if (_LastTextStart == start2 && _LastPreviewCode == info.PreviewCode && _LastLanguageID == nodeInfo.LanguageID)
                {
                    // just sync the emphasis
                    SourceRange oldRegion = codeView.EmphasisRange;
                    codeView.EmphasisRange = AdjustEmphasisRange(info.EmphasisRange);
                    // Passing the old region lets the view decide how to scroll from where the
                    // previous emphasis was.
                    codeView.MakeSureEmphasisIsVisible(oldRegion);
                }
                else
                {
                    // Cache is updated before ShowCode, so the next call compares against what is
                    // about to be shown.
                    _LastTextStart = start2;
                    _LastPreviewCode = info.PreviewCode;
                    _LastLanguageID = nodeInfo.LanguageID;

                    // A list of emphasis ranges takes precedence; otherwise the single
                    // EmphasisRange is wrapped in a one-element array.
                    if (info.EmphasisRanges != null)
                    {
                        List<SourceRange> newEmphasisRanges = new List<SourceRange>();
                        foreach (SourceRange originalRange in info.EmphasisRanges)
                            newEmphasisRanges.Add(AdjustEmphasisRange(originalRange));
                        codeView.ShowCode(start2, info.PreviewCode, nodeInfo.LanguageID, newEmphasisRanges.ToArray());
                    }
                    else
                        codeView.ShowCode(start2, info.PreviewCode, nodeInfo.LanguageID, new SourceRange[] { AdjustEmphasisRange(info.EmphasisRange) });
                    codeView.MakeSureEmphasisIsVisible();
                }
            }
            finally
            {
                codeView.EndViewAdjust();
            }

            IElement parent = info.Parent;
            if (header != null)
            {
                string name = string.Empty;
                if (parent != null)
                {
                    name = parent.Name;

                    // File elements carry a full path as their name; only the file name part goes
                    // into the header.
                    if (parent.ElementType == LanguageElementType.File)
                        name = System.IO.Path.GetFileName(parent.Name);
                }
                header.Text = name;
            }
            ShowIcon(icon, parent);
        }
        public CodeViewPreviewInfo GetPreviewCodeInfo(CodeView codeView, TreeListNode node)
        {
            // The preview is always built from the deepest leaf under the given node, read from
            // its Tag.
            TreeListNode leafNode = TreeListNodeUtils.GetLeafNode(node);
            if (node == null)
                return null;
            return GetPreviewCodeInfoFromNodeTag(leafNode.Tag);
        }
        public CodeViewPreviewInfo GetPreviewCodeInfoFromNodeTag(object tag)
        {
            return GetPreviewCodeInfo(tag as INodeInfo);
        }
        public void ShowNodeInCodeView(CodeView codeView, TreeListNode node)
        {
            ShowNodeInCodeView(codeView, null, null, node);
        }
        public void ShowNodeInCodeView(CodeView codeView, INodeInfo node)
        {
            ShowNodeInCodeView(codeView, null, null, node);
        }
        public void ShowNodeInCodeView(CodeView codeView, LabelControl header, PictureBox icon, TreeListNode node)
        {
            TreeListNode tmpNode = TreeListNodeUtils.GetLeafNode(node);
            if (node == null)
            {
                _LastNodePreviewed = null;
                ClearCodeView(codeView, header);
                return;
            }

            // Same leaf as last time: returns without touching the view, header or icon.
            if (_LastNodePreviewed == tmpNode)
                return;
            INodeInfo nodeInfo = tmpNode.Tag as INodeInfo;
            if (nodeInfo == null)
            {
                _LastNodePreviewed = null;
                ClearCodeView(codeView, header);
                return;
            }

            _LastNodePreviewed = tmpNode;
            ShowNodeInCodeView(codeView, header, icon, nodeInfo);
        }

        /// <summary>
        /// Clearing the cache fields forces the next ShowNodeInCodeView to do a full ShowCode even
        /// for the same node and text.
        /// </summary>
        public void ClearCodeView(CodeView codeView, LabelControl header)
        {
            if (codeView != null)
                codeView.Text = "";
            _LastTextStart = SourcePoint.Empty;
            _LastPreviewCode = "";
            _LastNodePreviewed = null;
            _LastLanguageID = "";
            if (header != null)
                header.Text = "";
        }

        public bool UseNameRangeForEmphasis
        {
            get { return _UseNameRangeForEmphasis; }
            set { _UseNameRangeForEmphasis = value; }
        }
    }
}
