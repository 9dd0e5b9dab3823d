/*
 * Works out where one tile item element's text and image go inside its item's ContentBounds, and
 * which appearance paints them. Most settings are resolved from the element first, then the item,
 * then the control's Properties. CalcViewInfo is the entry point. It builds the paint appearance
 * and measures the text, using StringPainter for HTML or MeasureString for plain text. It then
 * places the image either on its own or together with the text through a two-slot panel.
 * MakeOffset later shifts all the computed rectangles. ItemInfo must be set first, because the
 * content bounds, the selection state and the Graphics all come through it.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors
{
    using DevExpress.ZenmeRix.Controls.Utils;
    using DevExpress.ZenmeRix.Controls.Utils.Drawing;
    using DevExpress.ZenmeRix.Controls.Utils.Text;
    using System;
    using System.Drawing;

    public class TileItemElementViewInfo
    {
        public TileItemElementViewInfo()
        {
            DrawImage = true;
            DrawText = true;
        }

        /// <summary>
        /// Replaced with a new panel on every UpdateItemsPanel call.
        /// </summary>
        internal Items2Panel ItemsPanel { get; set; }

        public TileItemElement Element { get; internal set; }

        public TileItemViewInfo ItemInfo { get; internal set; }

        public TileItem Item
        {
            get {
                return ItemInfo.Item;
            }
        }

        public TileItemContentAlignment Alignment { get; set; }

        public TileItemContentAlignment ImageAlignment
        {
            get
            {
                // The lookup goes to the element, then the item, then the control properties, and
                // uses BottomLeft when all three are NotSet.
                TileItemContentAlignment itemImageAlignment = Element.ImageAlignment == TileItemContentAlignment.NotSet ? Item.ImageAlignment : Element.ImageAlignment;
                if (itemImageAlignment == TileItemContentAlignment.NotSet)
                {
                    itemImageAlignment = Item.Control.Properties.ItemImageAlignment;
                }
                if (itemImageAlignment == TileItemContentAlignment.NotSet)
                {
                    return TileItemContentAlignment.BottomLeft;
                }
                return itemImageAlignment;
            }
        }

        public TileControlImageToTextAlignment ImageToTextAlignment
        {
            get
            {
                // Uses the item's value when the element's is None; the result can still be None,
                // which CalcViewInfo reads as "place image and text independently".
                TileControlImageToTextAlignment imageToTextAlignment = Element.ImageToTextAlignment == TileControlImageToTextAlignment.None ? Item.ImageToTextAlignment : Element.ImageToTextAlignment;
                if (imageToTextAlignment == TileControlImageToTextAlignment.None)
                {
                    return TileControlImageToTextAlignment.None;
                }
                return imageToTextAlignment;
            }
        }

        internal bool ImagePrerendered { get; set; }
        internal bool TextPrerendered { get; set; }
        public bool DrawImage { get; set; }

        public bool DrawText { get; set; }

        public StringInfo StringInfo { get; set; }

        public Rectangle TextBounds { get; set; }

        public string Text
        {
            get
            {
                return Element.Text;
            }
        }

        public Point Location
        {
            get
            {
                return Element.TextLocation;
            }
        }

        public AppearanceObject PaintAppearance { get; set; }

        public Rectangle ImageBounds { get; set; }

        public Rectangle ImageContentBounds { get; set; }

        public bool AnimateImage
        {
            get
            {
                // Default defers to the item view info; any other value forces the setting on or
                // off for this element alone.
                if (Element.AnimateTransition == DefaultBoolean.Default)
                {
                    return ItemInfo.AnimateImage;
                }

                return Element.AnimateTransition == DefaultBoolean.True;
            }
        }

        public bool AnimateText
        {
            get
            {
                if (Element.AnimateTransition == DefaultBoolean.Default)
                {
                    return ItemInfo.AnimateText;
                }

                return Element.AnimateTransition == DefaultBoolean.True;
            }
        }

        public TileItemImageScaleMode ImageScaleMode
        {
            get
            {
                // None falls back to the control-wide ItemImageScaleMode.
                if (Element.ImageScaleMode == TileItemImageScaleMode.None)
                {
                    return Item.Control.Properties.ItemImageScaleMode;
                }

                return Element.ImageScaleMode;
            }
        }

        public bool ShouldDrawSimpleTextBackground
        {
            get
            {
                // The choice depends on the element's appearance for the current state (selected,
                // hovered or normal).
                var ap = GetAppearance();
                return !ap.BackColor.IsEmpty;
            }
        }

        /// <summary>
        /// An explicit alignment always wins. Otherwise the first four elements go to the four
        /// corners by their index, and any other index goes to MiddleCenter. That includes -1,
        /// which IndexOf returns for an element not in the item's list.
        /// </summary>
        public TileItemContentAlignment GetAlignment(int index, TileItemContentAlignment alignemnt)
        {
            if (alignemnt != TileItemContentAlignment.NotSet)
            {
                return alignemnt;
            }
            switch (index)
            {
                case 0:
                    return TileItemContentAlignment.TopLeft;

                case 1:
                    return TileItemContentAlignment.TopRight;

                case 2:
                    return TileItemContentAlignment.BottomLeft;

                case 3:
                    return TileItemContentAlignment.BottomRight;
            }
            return TileItemContentAlignment.MiddleCenter;
        }

        public Image Image
        {
            get
            {
                if (Element.Image != null)
                {
                    return Element.Image;
                }
                // Without an image of its own, the element takes one from the control's image
                // collection by ImageIndex.
                return ImageCollectionBase.GetImageListImage(Item.Control.Images, Element.ImageIndex);
            }
        }

        protected internal virtual Size GetImageSize()
        {
            if (Image != null)
            {
                // The image is scaled against the whole item content size, not the space left
                // after the text.
                return TileItemImageScaleModeHelper.ScaleImage(ItemInfo.ContentBounds.Size, Image.Size, ImageScaleMode);
            }
            return Size.Empty;
        }

        /// <summary>
        /// Lays the image (Content1) and the text (Content2) out as one block. The image sits on
        /// the side given by ImageToTextAlignment, and the same indent is used in both directions.
        /// TextBounds must already hold the measured text size, because its Size is read here and
        /// then replaced by the arranged text rectangle.
        /// </summary>
        protected internal virtual void UpdateItemsPanel()
        {
            this.ItemsPanel = new Items2Panel();
            this.ItemsPanel.HorizontalIndent = this.Element.ImageToTextIndent;
            this.ItemsPanel.VerticalIndent = this.Element.ImageToTextIndent;
            this.ItemsPanel.Content1HorizontalAlignment = ItemHorizontalAlignment.Center;
            this.ItemsPanel.Content1VerticalAlignment = ItemVerticalAlignment.Center;
            this.ItemsPanel.Content2HorizontalAlignment = ItemHorizontalAlignment.Center;
            this.ItemsPanel.Content2VerticalAlignment = ItemVerticalAlignment.Center;
            this.ItemsPanel.Content1Location = TileItemCalculator.ImageToTextAlignemtToItemLocation(this.ImageToTextAlignment);
            Size itemSize = this.ItemsPanel.CalcBestSize(this.GetImageSize(), this.TextBounds.Size);


            // The whole block is aligned by ImageAlignment. Point.Empty means a Manual alignment
            // puts the block at the content's top-left corner, not at ImageLocation.
            Rectangle rect = TileItemCalculator.LayoutContent(this.ItemInfo.ContentBounds, itemSize, this.ImageAlignment, Point.Empty);
            Rectangle image = Rectangle.Empty;
            Rectangle content2 = Rectangle.Empty;
            this.ItemsPanel.ArrangeItems(rect, this.GetImageSize(), this.TextBounds.Size, ref image, ref content2);
            this.ImageBounds = image;
            this.TextBounds = content2;
        }

        protected internal virtual void UpdateContentElementPaintAppearance()
        {
            AppearanceObject appearanceObject = new AppearanceObject();
            // Merges the element's appearance for the current state, the item's appearance and the
            // control's appearance for this item, with the item's DefaultAppearance as the base.
            AppearanceHelper.Combine(appearanceObject, new AppearanceObject[] { GetAppearance(), ItemInfo.GetAppearance(), ItemInfo.GroupInfo.ControlInfo.GetAppearance(ItemInfo) }, ItemInfo.DefaultAppearance);
            // Unless wrapping is set explicitly, text is measured and drawn on a single line.
            if (appearanceObject.TextOptions.WordWrap == WordWrap.Default)
            {
                appearanceObject.TextOptions.WordWrap = WordWrap.NoWrap;
            }
            PaintAppearance = appearanceObject;
        }

        protected virtual StringInfo CalcHtmlText()
        {
            // Width is capped at the content width; a height of 0 leaves the height to the
            // measured text.
            return CalcHtmlText(new Rectangle(0, 0, ItemInfo.ContentBounds.Width, 0));
        }

        protected virtual StringInfo CalcHtmlTextConsiderImageBounds()
        {
            // Width runs from the text's current left edge to the content's right edge, so text
            // pushed right by the image gets only the remaining space, with the full content
            // height.
            return CalcHtmlText(new Rectangle(Point.Empty, new Size(ItemInfo.ContentBounds.Right - TextBounds.X, ItemInfo.ContentBounds.Height)));
        }

        protected virtual StringInfo CalcHtmlText(Rectangle bounds)
        {
            return StringPainter.Default.Calculate(ItemInfo.GroupInfo.ControlInfo.GInfo.Graphics, PaintAppearance, Text, bounds, TileItemViewInfo.GdiPaint);
        }

        protected virtual Size CalcSimpleTextSize()
        {
            SizeF ef = ItemInfo.GroupInfo.ControlInfo.GInfo.Graphics.MeasureString(Text, PaintAppearance.Font, ItemInfo.ContentBounds.Width);
            // Truncating and adding 1 rounds the float size up: for example, 40.3 x 13.8 becomes
            // 41 x 14. Exact integers also gain 1 pixel.
            return new Size(((int)ef.Width) + 1, ((int)ef.Height) + 1);
        }

        protected internal AppearanceObject GetAppearance()
        {
            // Selected takes precedence over hovered, and hovered over normal.
            if (ItemInfo.IsSelected)
            {
                return Element.Appearance.Selected;
            }
            if (ItemInfo.IsHovered)
            {
                return Element.Appearance.Hovered;
            }
            return Element.Appearance.Normal;
        }

        public virtual void CalcViewInfo()
        {
            // Text steps run only for non-empty text; otherwise PaintAppearance, StringInfo and
            // TextBounds keep their earlier values.
            if (!string.IsNullOrEmpty(Element.Text))
            {
                this.UpdateContentElementPaintAppearance();
                if (this.ItemInfo.AllowHtmlText)
                {
                    this.StringInfo = this.CalcHtmlText();
                    this.TextBounds = new Rectangle(Point.Empty, Size.Empty);
                    // The HTML text is measured first, then aligned in the content area, with
                    // TextLocation used only by Manual alignment; SetLocation moves the string
                    // layout to match.
                    this.TextBounds = TileItemCalculator.LayoutContent(this.ItemInfo.ContentBounds, this.StringInfo.Bounds.Size, this.GetAlignment(this.Item.Elements.IndexOf(this.Element), this.Element.TextAlignment), this.Element.TextLocation);
                    this.StringInfo.SetLocation(this.TextBounds.Location);
                }
                else
                {
                    this.TextBounds = new Rectangle(Point.Empty, Size.Empty);
                    this.TextBounds = new Rectangle(Point.Empty, this.CalcSimpleTextSize());
                    // Plain text is measured against the content width and then aligned the same
                    // way as HTML text.
                    this.TextBounds = TileItemCalculator.LayoutContent(this.ItemInfo.ContentBounds, this.TextBounds.Size, this.GetAlignment(this.Item.Elements.IndexOf(this.Element), this.Element.TextAlignment), this.Element.TextLocation);
                }
            }
            // Only the image size is known here; its position is set by one of the two branches
            // below.
            this.ImageBounds = new Rectangle(Point.Empty, this.GetImageSize());
            if (this.ImageToTextAlignment == TileControlImageToTextAlignment.None)
            {
                // With no image-to-text relation, the image is aligned on its own and may overlap
                // the text.
                this.ImageBounds = TileItemCalculator.LayoutContent(this.ItemInfo.ContentBounds, this.ImageBounds.Size, this.ImageAlignment, this.Element.ImageLocation);
            }
            else
            {
                this.UpdateItemsPanel();
                Rectangle textBounds = this.TextBounds;
                // If the panel pushed the text past the content's right edge, the text is cut to
                // the remaining width, measured again, and the panel is rearranged. For example,
                // with a content Right of 200 and text at X 150 with width 80, the right edge is
                // 230 and the new width is 50.
                if (textBounds.Right > this.ItemInfo.ContentBounds.Right)
                {
                    this.TextBounds = new Rectangle(this.TextBounds.X, this.TextBounds.Y, this.ItemInfo.ContentBounds.Right - this.TextBounds.X, this.ItemInfo.ContentBounds.Height);
                    this.StringInfo = this.CalcHtmlTextConsiderImageBounds();
                    this.TextBounds = this.StringInfo.Bounds;
                    this.UpdateItemsPanel();
                }
                if (this.ItemInfo.AllowHtmlText)
                {
                    // Measuring again at the final TextBounds makes the HTML layout match where
                    // the panel put the text.
                    this.StringInfo = this.CalcHtmlText(this.TextBounds);
                }
            }
            // The image content rectangle starts equal to the image rectangle each time.
            this.ImageContentBounds = this.ImageBounds;
        }

        protected internal virtual void MakeOffset(int deltaX, int deltaY)
        {
            this.TextBounds = TileItemCalculator.OffsetRect(this.TextBounds, deltaX, deltaY);
            this.ImageBounds = TileItemCalculator.OffsetRect(this.ImageBounds, deltaX, deltaY);
            this.ImageContentBounds = TileItemCalculator.OffsetRect(this.ImageContentBounds, deltaX, deltaY);
            // Only HTML text keeps its own positioned layout in StringInfo, so only then does it
            // have to move along with the rectangles.
            if (this.ItemInfo.AllowHtmlText && (this.StringInfo != null))
            {
                this.StringInfo.Offset(deltaX, deltaY);
            }
        }
    }
}
