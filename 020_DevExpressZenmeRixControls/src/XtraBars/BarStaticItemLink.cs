/*
 * A link that places a BarStaticItem on a bar or in a ribbon. It reads caption and width from the
 * item, and it takes part in spring sizing through ISpringLink. When the item's AutoSize is
 * Spring, the link reports its own width. That width is written only through
 * ISpringLink.SpringWidth. In every other mode, the link reports the item's width.
 */
using DevExpress.ZenmeRix.Controls.Data;
using DevExpress.ZenmeRix.Controls.Native;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
using DevExpress.ZenmeRix.Controls.XtraBars.Accessible;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public class BarStaticItemLink : BarItemLink, ISpringLink {
        int width;
        int springWidth, springTempWidth;
        /// <summary>
        /// Forwards to the protected constructor, which starts all three widths at 0.
        /// </summary>
        internal BarStaticItemLink(BarItemLinkReadOnlyCollection ALinks, BarItem AItem, object ALinkedObject) : this(ALinks, AItem, ALinkedObject, true) { }
        protected BarStaticItemLink(BarItemLinkReadOnlyCollection ALinks, BarItem AItem, object ALinkedObject, bool flag) : base(ALinks, AItem, ALinkedObject) {
            springWidth = springTempWidth = width = 0;
        }
        [Browsable(false)]
        public BarStaticItem Item {
            // Null if the underlying item is not a BarStaticItem.
            get { return base.Item as BarStaticItem; }
        }
        [XtraSerializableProperty(XtraSerializationVisibility.Hidden), DXDescription("DevExpress.ZenmeRix.Controls.XtraBars.BarStaticItemLink,Caption")]
        public override string Caption {
            get { return Item.Caption; }
            set {
                // The caption is stored on the item, so every link to that item shares it. Only
                // this link gets LayoutChanged.
                if(Caption == value) return;
                Item.Caption = value;
                LayoutChanged();
            }
        }
        [Browsable(false), XtraSerializableProperty(XtraSerializationVisibility.Hidden)]
        public override int Width {
            get {
                // The setter ignores assignments, so width only changes through SpringWidth.
                if(Item.AutoSize != BarStaticItemSize.Spring) return Item.Width;
                return width;
            }
            set { }
        }
        bool ISpringLink.SpringAllow {
            get {
                if(Item.AutoSize != BarStaticItemSize.Spring) return false;
                // Spring sizing applies only to a Spring item in a ribbon status bar's link
                // collection or on a bar flagged as a status bar.
                return (Ribbon != null && Holder is Ribbon.RibbonStatusBarItemLinkCollection) || (Bar != null && Bar.IsStatusBar);
            }
        }
        int ISpringLink.SpringWidth {
            get { return springWidth; }
            // Also updates width, which is what Width returns in Spring mode.
            set { springWidth = width = value; }
        }
        int ISpringLink.SpringMinWidth {
            // A spring link is never sized below 4.
            get { return 4; }
        }
        int ISpringLink.SpringTempWidth {
            get { return springTempWidth; }
            set { springTempWidth = value; }
        }

        protected override DevExpress.ZenmeRix.Controls.Accessibility.BaseAccessible CreateAccessibleInstance() {
            return new StaticLinkAccessible(this);
        }
        protected override Rectangle KeyTipItemBounds {
            get {
                // Key tips anchor to the glyph when one is laid out, and otherwise fall back to
                // the base bounds.
                if (!GlyphBounds.IsEmpty) return GlyphBounds;
                return base.KeyTipItemBounds;
            }
        }
    }
}
