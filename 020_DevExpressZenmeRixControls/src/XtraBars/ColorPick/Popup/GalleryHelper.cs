/*
 * Provides static helpers that link colors to gallery items, plus a tooltip manager for color
 * galleries. Each item stores its Color in Tag; FindItem and SuperTipManager cast Tag back to
 * Color, so items handled here must carry a Color tag. SuperTipManager installs its own tooltip
 * controller on the gallery. On each Refresh it hit-tests the cursor and shows a new hint only
 * when the item under the cursor changes, letting the provider edit the text through
 * RaiseTooltipShowing first. Hint text is ARGB decimals or hex, depending on the provider's
 * TooltipFormat, with a known color name as the title.
 */
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    class GalleryHelper {
        /// <summary>
        /// The caption is the color's Name. Tag keeps the Color itself so that FindItem and the
        /// tooltip code can recover it.
        /// </summary>
        public static GalleryItem CreateGalleryItemCore(Color color, Size itemSize, TabType tab) {
            GalleryItem item = new GalleryItem();
            item.Caption = color.Name;
            item.Tag = color;
            return item;
        }
        /// <summary>
        /// Comparison uses Color.Equals, which also checks the name and known-color state, so
        /// Color.Red does not match Color.FromArgb(255, 0, 0). The first match in item order wins,
        /// and the method returns null when nothing matches.
        /// </summary>
        public static GalleryItem FindItem(GalleryItemGroup group, Color color) {
            foreach(GalleryItem item in group.Items) {
                Color tag = (Color)item.Tag;
                if(object.Equals(color, tag)) {
                    return item;
                }
            }
            return null;
        }
        public static void UncheckAllItems(GalleryItemGroup group) {
            foreach(GalleryItem item in group.Items) {
                if(item.Checked)
                    item.Checked = false;
            }
        }
        /// <summary>
        /// Control.MousePosition is in screen coordinates, so it is converted to the gallery's
        /// client coordinates before hit testing.
        /// </summary>
        public static GalleryItem MouseHitTest(GalleryControl gallery) {
            Point point = Control.MousePosition;
            return HitTest(gallery, gallery.PointToClient(point));
        }
        /// <summary>
        /// Only each item's image content bounds are tested, so a point on a caption or in the
        /// padding returns null. Groups and items are searched in view order and the first hit
        /// wins.
        /// </summary>
        public static GalleryItem HitTest(GalleryControl gallery, Point pt) {
            StandaloneGalleryViewInfo info = gallery.Gallery.ViewInfo;
            foreach(GalleryItemGroupViewInfo group in info.Groups) {
                foreach(GalleryItemViewInfo item in group.Items) {
                    if(item.ImageContentBounds.Contains(pt)) {
                        return item.Item;
                    }
                }
            }
            return null;
        }
    }
    /// <summary>
    /// The gallery is expected to implement ITooltipFormatProvider. The as-cast leaves
    /// TooltipFormatProvider null otherwise, and Refresh and FormatInfo both use it.
    /// </summary>
    public class SuperTipManager : IDisposable {
        public SuperTipManager(GalleryControl gallery) {
            Gallery = gallery;
            TooltipFormatProvider = gallery as ITooltipFormatProvider;
            Controller = CreateToolTipController();
            Gallery.ToolTipController = Controller;
            ActiveItem = null;
        }
        /// <summary>
        /// The finalizer only drops references; the tooltip controller is not touched here.
        /// </summary>
        ~SuperTipManager() {
            Dispose(false);
        }
        protected virtual DevExpress.ZenmeRix.Controls.Utils.ToolTipController CreateToolTipController() {
            return new DevExpress.ZenmeRix.Controls.Utils.ToolTipController();
        }
        protected GalleryControl Gallery { get; private set; }
        protected DevExpress.ZenmeRix.Controls.Utils.ToolTipController Controller { get; private set; }
        protected GalleryItem ActiveItem { get; private set; }
        protected ITooltipFormatProvider TooltipFormatProvider { get; private set; }
        public virtual void Refresh() {
            GalleryItem item = GalleryHelper.MouseHitTest(Gallery);
            if(item == null) {
                ActiveItem = null;
                Controller.HideHint();
                return;
            }
            // Returning early on the same item keeps the hint from being hidden and shown again on
            // every mouse move within one item.
            if(object.ReferenceEquals(item, ActiveItem)) {
                return;
            }
            ActiveItem = item;
            Controller.HideHint();
            Color color = (Color)item.Tag;
            XtraEditors.ColorPickEditTooltipShowingEventArgs e = CreateColorPickEditTooltipShowingEventArgs(color);
            // Handlers may replace ContentText or TitleText on the event args, which is why the
            // hint text is read from e after the event is raised.
            TooltipFormatProvider.RaiseTooltipShowing(e);
            Controller.ShowHint(e.ContentText, e.TitleText);
        }
        protected virtual XtraEditors.ColorPickEditTooltipShowingEventArgs CreateColorPickEditTooltipShowingEventArgs(Color color) {
            return new XtraEditors.ColorPickEditTooltipShowingEventArgs(color, FormatInfo.GetTitleText(color), FormatInfo.GetContentText(color), TooltipFormatProvider.TooltipFormat);
        }
        /// <summary>
        /// A new format object is built on each read, so a change to TooltipFormat takes effect
        /// with the next hint.
        /// </summary>
        protected TooltipFormatInfoBase FormatInfo {
            get {
                return TooltipFormatInfoBase.Create(TooltipFormatProvider);
            }
        }
        #region Dispose
        public void Dispose() {
            Dispose(true);
        }
        protected virtual void Dispose(bool disposing) {
            Gallery = null;
            ActiveItem = null;
        }
        #endregion
        #region TooltipFormatInfoBase
        public abstract class TooltipFormatInfoBase {
            /// <summary>
            /// A single known-colors cache is shared by all format objects.
            /// </summary>
            static TooltipFormatInfoBase() {
                ColorsCache = new KnownColorsCache();
            }
            protected static KnownColorsCache ColorsCache { get; private set; }
            /// <summary>
            /// Any TooltipFormat value other than Argb falls back to hex.
            /// </summary>
            public static TooltipFormatInfoBase Create(ITooltipFormatProvider formatProvider) {
                if(formatProvider.TooltipFormat == XtraEditors.ColorTooltipFormat.Argb)
                    return new ArgbFormatInfo();
                return new HexFormatInfo();
            }
            /// <summary>
            /// For a color that the cache does not recognize as known, the title is null.
            /// </summary>
            public virtual string GetTitleText(Color color) {
                if(!ColorsCache.IsKnownColor(color))
                    return null;
                return ColorsCache.GetKnownColorName(color);
            }
            public abstract string GetContentText(Color color);
        }
        class ArgbFormatInfo : TooltipFormatInfoBase {
            /// <summary>
            /// Alpha is shown only when the color is not opaque. (255, 0, 128, 255) gives "0; 128;
            /// 255", and (128, 0, 128, 255) gives "128; 0; 128; 255".
            /// </summary>
            public override string GetContentText(Color color) {
                if(color.A == 255)
                    return string.Format("{0}; {1}; {2}", color.R, color.G, color.B);
                return string.Format("{0}; {1}; {2}; {3}", color.A, color.R, color.G, color.B);
            }
        }
        class HexFormatInfo : TooltipFormatInfoBase {
            /// <summary>
            /// Two uppercase hex digits per channel, with alpha first only when it is not 255.
            /// (255, 0, 128, 255) gives "#0080FF", and alpha 128 gives "#800080FF".
            /// </summary>
            public override string GetContentText(Color color) {
                if(color.A == 255)
                    return string.Format("#{0:X02}{1:X02}{2:X02}", color.R, color.G, color.B);
                return string.Format("#{0:X02}{1:X02}{2:X02}{3:X02}", color.A, color.R, color.G, color.B);
            }
        }
        #endregion
    }
}
