/*
 * A bar item that shows caption text, and optionally an image, with a configurable width, sizing
 * mode, side indents and text alignment. Each setter returns early on an unchanged value and
 * otherwise calls OnItemChanged; Width also calls UpdateLinkProperty for the Width link property.
 * Width lives in two places: SmallWithTextWidth is always written and is what a ribbon-hosted item
 * reports, while the private width field serves the non-ribbon case. AutoSize rewrites that field
 * whenever the sizing mode changes.
 */
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public class BarStaticItem : BarItem {
        /// <summary>
        /// Non-ribbon width. It is reset to 0 whenever AutoSize becomes Content.
        /// </summary>
        internal int width;
        int leftIndent, rightIndent;
        StringAlignment textAlignment;
        BarStaticItemSize autoSize;
        bool showImageInToolbar;

        public BarStaticItem()
            : base() {
            autoSize = BarStaticItemSize.Content;
            width = 0;
            leftIndent = rightIndent = 0;
            textAlignment = StringAlignment.Near;
            showImageInToolbar = true;
        }
        protected override BorderStyles DefaultBorder {
            get { return BorderStyles.Default; }
        }
        /// <summary>
        /// Hidden from the designer, serialization and IntelliSense; these three overrides only
        /// pass through to the base class.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override int LargeWidth {
            get { return base.LargeWidth; }
            set { base.LargeWidth = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override int SmallWithoutTextWidth {
            get { return base.SmallWithoutTextWidth; }
            set { base.SmallWithoutTextWidth = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override int SmallWithTextWidth {
            get { return base.SmallWithTextWidth; }
            set { base.SmallWithTextWidth = value; }
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,Width"), Category("Appearance"), Localizable(true), DefaultValue(0), Browsable(true)]
        public override int Width {
            get {
                // Inside a ribbon the width comes from SmallWithTextWidth, not from the width
                // field.
                if(Ribbon != null) return SmallWithTextWidth; 
                return width;
            }
            set {
                // Written before the ribbon check, so a ribbon item still records the new value.
                SmallWithTextWidth = value;
                if(Ribbon != null) return;
                // Width reads the width field here because Ribbon is null, so an unchanged value
                // skips the update and OnItemChanged.
                if(Width == value)   return;
                width = value;
                UpdateLinkProperty(BarLinkProperty.Width);
                OnItemChanged();
            }
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,AutoSize"), Category("Behavior"), DefaultValue(BarStaticItemSize.Content)]
        public virtual BarStaticItemSize AutoSize {
            get { return autoSize; }
            set {
                if(AutoSize == value) return;
                autoSize = value;
                // Switching to Content clears the width. Switching to any other mode with no width
                // set gives it 32: for example, Content to Spring with width 0 leaves width 32,
                // while width 50 stays 50.
                if(AutoSize == BarStaticItemSize.Content) width = 0;
                else if(width == 0) width = 32;
                OnItemChanged();
            }
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,LeftIndent"), Category("Appearance"), DefaultValue(0)]
        public int LeftIndent {
            get { return leftIndent; }
            set {
                // Negative indents are clamped, so -5 is stored as 0. If the stored indent is
                // already 0, no change is raised.
                if(value < 0) value = 0;
                if(LeftIndent == value) return;
                leftIndent = value;
                OnItemChanged();
            }
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,RightIndent"), Category("Appearance"), DefaultValue(0)]
        public int RightIndent {
            get { return rightIndent; }
            set {
                if(value < 0) value = 0;
                if(RightIndent == value) return;
                rightIndent = value;
                OnItemChanged();
            }
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,TextAlignment"), Category("Appearance")]
        public virtual StringAlignment TextAlignment {
            get { return textAlignment; }
            set {
                if(TextAlignment == value) return;
                textAlignment = value;
                OnItemChanged();
            }
        }
        protected internal override BarItemPaintStyle CalcRealPaintStyle(BarItemLink link) {
            // With no link, the item's own PaintStyle is used; otherwise the link's style wins.
            BarItemPaintStyle res = link == null ? PaintStyle : link.PaintStyle;
            // Standard is resolved to a concrete style: CaptionGlyph for a link inside a menu,
            // Caption everywhere else, including when link is null.
            if(res == BarItemPaintStyle.Standard) {
                if(link != null && link.IsLinkInMenu) res = BarItemPaintStyle.CaptionGlyph;
                else res = BarItemPaintStyle.Caption;
            }
            return res;
        }
        [Category("Appearance"), DefaultValue(true), DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItem,ShowImageInToolbar")]
        public virtual bool ShowImageInToolbar {
            get { return showImageInToolbar; }
            set {
                if(ShowImageInToolbar == value) return;
                showImageInToolbar = value;
                OnItemChanged();
            }
        }
    }
}
