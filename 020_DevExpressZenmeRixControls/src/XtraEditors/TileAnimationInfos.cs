/*
 * Frame-step logic for tile animations: sliding an item between grid cells, scrolling the
 * control's position, fading hover opacity and scrolling new item content in over old content,
 * plus a helper that scales image sizes by mode. The transition, offset and hover animations turn
 * CurrentFrame/FrameCount into a fraction, pin it to 1 on the final frame and map it through a
 * SplineAnimationHelper that the constructor sets up. Each animation writes its result into the
 * tile item's or owner's state for drawing. The transition, hover and text animations clear their
 * in-progress item flags on the final frame.
 */
using System;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;

namespace DevExpress.ZenmeRix.Controls.XtraEditors {
    /// <summary>
    /// Slides a tile from its previous bounds to its new bounds: the old bounds leave by one full
    /// width or height while the new bounds enter, both driven by the same spline position.
    /// </summary>
    public class TileItemTransitionAnimationInfo : TileItemBoundsAnimationInfo {
        public TileItemTransitionAnimationInfo(TileItemViewInfo itemInfo,
            int milliseconds, TileItemAnimationBehavior behavior, TileItemAnimationType animType, Rectangle endBounds)
            : base(itemInfo, milliseconds, behavior, animType, endBounds, true) {
            SplineHelper = new SplineAnimationHelper();
            // The spline runs from 0 to 1, so its output is used directly as the fraction of the
            // slide.
            SplineHelper.Init(0.0, 1.0, 1.0);
        }

        protected DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation.SplineAnimationHelper SplineHelper { get; private set; }

        /// <summary>
        /// The four direction tests compare grid indices: the item stays in the same column while
        /// its row index rises or falls, or its column index rises or falls whatever the row.
        /// </summary>
        protected bool IsLeftToRight { get { return Item.PrevColumn == Item.Column && Item.PrevRow < Item.Row; } }
        protected bool IsRightToLeft { get { return Item.PrevColumn == Item.Column && Item.PrevRow > Item.Row; } }
        protected bool IsTopToBottom { get { return Item.PrevColumn < Item.Column; } }
        protected bool IsBottomToTop { get { return Item.PrevColumn > Item.Column; } }

        #region FrameStep
        /// <summary>
        /// The checks are ordered so that a same-column move is resolved by row first, and a column
        /// change picks TopToBottom or BottomToTop. If neither row nor column changed, no
        /// transition bounds are written for the frame. For example, frame 30 of 60 gives 0.5
        /// before the spline.
        /// </summary>
        protected override void FrameStepCore() {
            float currPos = (float)CurrentFrame / (float)FrameCount;
            Item.IsInTransition = true;
            // The final frame pins the ratio at exactly 1, whatever the division gave, and clears
            // the transition and render-image flags.
            if (IsFinalFrame) {
                currPos = 1f;
                Item.IsInTransition = false;
                Item.UseRenderImage = false;
            }
            float transitionPosition = (float)SplineHelper.CalcSpline(currPos);
            if (IsLeftToRight) {
                CalcItemBoundsLeftToRight(transitionPosition);
                return;
            }
            if (IsRightToLeft) {
                CalcItemBoundsRightToLeft(transitionPosition);
                return;
            }
            if (IsTopToBottom) {
                CalcItemBoundsTopToBottom(transitionPosition);
                return;
            }
            if (IsBottomToTop) {
                CalcItemBoundsBottomToTop(transitionPosition);
                return;
            }
        }
        /// <summary>
        /// The old bounds move up by pos of their height while the new bounds rise from one height
        /// below; at pos 1 the new bounds equal Item.Bounds.
        /// </summary>
        void CalcItemBoundsBottomToTop(float pos) {
            Rectangle bounds = Item.PrevBounds;
            bounds.Y -= (int)(Item.PrevBounds.Height * pos);
            Item.PrevTransitionBounds = bounds;
            bounds = Item.Bounds;
            bounds.Y += (int)(Item.Bounds.Height * (1f - pos) );
            Item.NextTransitionBounds = bounds;
        }
        /// <summary>
        /// Mirror of the bottom-to-top case: the old bounds move down, and the new bounds descend
        /// from one height above into place.
        /// </summary>
        void CalcItemBoundsTopToBottom(float pos) {
            Rectangle bounds = Item.PrevBounds;
            bounds.Y += (int)(Item.PrevBounds.Height * pos);
            Item.PrevTransitionBounds = bounds;
            bounds = Item.Bounds;
            bounds.Y -= (int)(Item.Bounds.Height * (1f - pos));
            Item.NextTransitionBounds = bounds;
        }
        /// <summary>
        /// Horizontal variant: the old bounds slide left by pos of their width, and the new bounds
        /// arrive from one width to the right.
        /// </summary>
        void CalcItemBoundsRightToLeft(float pos) {
            Rectangle bounds = Item.PrevBounds;
            bounds.X -= (int)(Item.PrevBounds.Width * pos);
            Item.PrevTransitionBounds = bounds;
            bounds = Item.Bounds;
            bounds.X += (int)(Item.Bounds.Width * (1f - pos));
            Item.NextTransitionBounds = bounds;
        }
        /// <summary>
        /// With width 100 and pos 0.25, the old X shifts +25 and the new X sits 75 left of its
        /// final place; the int casts truncate any fractions.
        /// </summary>
        void CalcItemBoundsLeftToRight(float pos) {
            Rectangle bounds = Item.PrevBounds;
            bounds.X += (int)(Item.PrevBounds.Width * pos);
            Item.PrevTransitionBounds = bounds;
            bounds = Item.Bounds;
            bounds.X -= (int)(Item.Bounds.Width * (1f - pos));
            Item.NextTransitionBounds = bounds;
        }
        #endregion FrameStep
    }
    /// <summary>
    /// Animates the tile control's scroll Position from Start to End, writing the spline value into
    /// ViewInfo.Owner.Position on each frame.
    /// </summary>
    public class TileOffsetAnimationInfo : DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation.BaseAnimationInfo {
        /// <summary>
        /// The third base argument is 10000 * milliseconds / 100, which is 100 per millisecond: 300
        /// ms gives 30000, and multiplying first keeps integer division from losing precision.
        /// </summary>
        public TileOffsetAnimationInfo(TileControlViewInfo viewInfo, int milliseconds,
            int start, int end)
            : base(viewInfo.Owner.AnimationHost, viewInfo,
            10000 * milliseconds / 100, 100) { //for smoother animation we multiply frames count by 100
            Start = start;
            End = end;
            ViewInfo = viewInfo;
            SplineHelper = new SplineAnimationHelper();
            // Unlike the other animations, this spline spans the real Start and End values, so its
            // output is already a position rather than a fraction.
            SplineHelper.Init(Start, End, 1.0);
        }

        public TileControlViewInfo ViewInfo { get; private set; }
        public int Start { get; private set; }
        public int End { get; private set; }

        protected DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation.SplineAnimationHelper SplineHelper { get; private set; }

        public override void FrameStep() {
            float position = (float)CurrentFrame / (float)FrameCount;
            if (IsFinalFrame)
                position = 1;
            // The spline value is truncated to int; with Start 0 and End 500, a spline value of
            // 249.9 gives Position 249.
            ViewInfo.Owner.Position = (int)SplineHelper.CalcSpline(position);
        }
    }
    /// <summary>
    /// Fades a tile's HoverOpacity toward 1 when hovered, or toward 0 when the hover ends.
    /// </summary>
    public class TileHoverOpacityAnimationInfo : TileItemBaseAnimationInfo {
        public TileHoverOpacityAnimationInfo(TileItemViewInfo itemInfo, int milliseconds,
            bool isHovered)
            : base(itemInfo, itemInfo.Item.HoverAnimationId,
            milliseconds, TileItemAnimationBehavior.Simple, TileItemAnimationType.Hover, false) {
            Item.UseRenderImage = false;
            IsHovered = isHovered;
            SplineHelper = new SplineAnimationHelper();
            // The spline direction depends on isHovered, running 0 to 1 for hover-in and 1 to 0
            // for hover-out, so one frame step serves both.
            if(IsHovered) {
                SplineHelper.Init(0.0, 1.0, 1.0);
                return;
            }
            SplineHelper.Init(1.0, 0.0, 1.0);
        }

        public bool IsHovered { get; private set; }

        protected DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation.SplineAnimationHelper SplineHelper { get; private set; }

        #region FrameStep
        protected override void FrameStepCore() {
            // The base frame work runs first, and then this override sets the item's hover state
            // for the frame.
            base.FrameStepCore();
            // On the final frame the opacity is set to exactly 1 or 0 instead of being read from
            // the spline, and appearance colors are refreshed after the hover animation flag is
            // cleared.
            if (IsFinalFrame) {
                Item.IsHoveringAnimation = false;
                Item.ForceUpdateAppearanceColors();
                Item.HoverOpacity = IsHovered ? 1.0f : 0.0f;
                return;
            }
            Item.IsHoveringAnimation = true;
            float currPos = (float)CurrentFrame / (float)FrameCount;
            if (IsFinalFrame)
                currPos = 1;
            // Clamping keeps HoverOpacity within 0 to 1 whatever the spline returns; for example,
            // 1.03 becomes 1.
            Item.HoverOpacity = (float)Math.Max(0.0, Math.Min(1.0, SplineHelper.CalcSpline(currPos)));
        }
        #endregion FrameStep
    }
    /// <summary>
    /// Scrolls a tile's new render image in over its bounds while the previous image stays exactly
    /// one item height or width behind it, so the two move together.
    /// </summary>
    public class TileItemScrollContentAnimationInfo : TileItemContentAnimationInfoBase {
        public TileItemScrollContentAnimationInfo(TileItemViewInfo itemInfo, TileItemContentAnimationType contentAnimationType,
            int milliseconds, bool animateText, bool animateBackgroundImage, bool animateImage)
            : base(itemInfo, contentAnimationType, milliseconds, animateText, animateBackgroundImage, animateImage) {
        }

        #region FrameStep
        /// <summary>
        /// k comes from the base class. The bounds start as Item.Bounds and are shifted along one
        /// axis by the share 1 - spline(k) that is still to travel. For ScrollTop with height 80
        /// and a spline value of 0.25, the new image sits 60 below its place and the previous one
        /// 20 above it. Content types other than the four handled leave both bounds unchanged.
        /// </summary>
        protected override void FrameStepCore(float k) {
            Rectangle bounds = Item.Bounds;
            switch (ContentAnimationType) {
                case TileItemContentAnimationType.ScrollTop:
                // Default behaves like ScrollTop: new content enters from below and pushes the old
                // content up.
                case TileItemContentAnimationType.Default:
                    bounds.Y += (int)(Item.Bounds.Height * (1d - SplineHelper.CalcSpline(k)));
                    Item.RenderImageBounds = bounds;
                    bounds.Y -= Item.Bounds.Height;
                    Item.PrevRenderImageBounds = bounds;
                    break;
                case TileItemContentAnimationType.ScrollDown:
                    // ScrollDown mirrors this: new content enters from above, and the old content
                    // sits one height below it.
                    bounds.Y -= (int)(Item.Bounds.Height * (1d - SplineHelper.CalcSpline(k)));
                    Item.RenderImageBounds = bounds;
                    bounds.Y += Item.Bounds.Height;
                    Item.PrevRenderImageBounds = bounds;
                    break;
                case TileItemContentAnimationType.ScrollRight:
                    // ScrollRight: new content enters from the left, and the old content sits one
                    // width to its right.
                    bounds.X -= (int)(Item.Bounds.Width * (1d - SplineHelper.CalcSpline(k)));
                    Item.RenderImageBounds = bounds;
                    bounds.X += Item.Bounds.Width;
                    Item.PrevRenderImageBounds = bounds;
                    break;
                case TileItemContentAnimationType.ScrollLeft:
                    // ScrollLeft: new content enters from the right, and the old content sits one
                    // width to its left.
                    bounds.X += (int)(Item.Bounds.Width * (1d - SplineHelper.CalcSpline(k)));
                    Item.RenderImageBounds = bounds;
                    bounds.X -= Item.Bounds.Width;
                    Item.PrevRenderImageBounds = bounds;
                    break;
            }
        }
        #endregion FrameStep
    }
    /// <summary>
    /// Scroll content animation limited to text, which also drives the item's text-change and draw
    /// flags.
    /// </summary>
    public class TileItemTextAnimationInfo : TileItemScrollContentAnimationInfo {
        public TileItemTextAnimationInfo(TileItemViewInfo itemInfo, TileItemContentAnimationType animType, int milliseconds)
            : base(itemInfo, animType, milliseconds, true, false, false) { //we animate only text just now, but ready for growth :)
        }

        #region FrameStep
        protected override void FrameStepCore() {
            base.FrameStepCore();
            // IsChangingContent is cleared on every frame. IsChangingText stays set until the
            // final frame, which also turns text, background image and image drawing back on.
            Item.IsChangingContent = false;
            if (IsFinalFrame) {
                Item.IsChangingText = false;
                Item.DrawText = true;
                Item.DrawBackgroundImage = true;
                Item.DrawImage = true;
                return;
            }
            Item.IsChangingText = true;
        }
        #endregion FrameStep
    }
    /// <summary>
    /// Computes the drawn size of an image inside an area for each TileItemImageScaleMode; values
    /// not listed in the switch return the image size unchanged.
    /// </summary>
    static class TileItemImageScaleModeHelper {
        public static Size ScaleImage(Size size, Size imageSize, TileItemImageScaleMode scaleMode) {
            switch(scaleMode) {
                case TileItemImageScaleMode.Default:
                case TileItemImageScaleMode.NoScale:
                    return imageSize;
                case TileItemImageScaleMode.Stretch:
                    return size;
                // The stretch modes replace only the matching dimension with the area's dimension.
                case TileItemImageScaleMode.StretchHorizontal:
                    return new Size(size.Width, imageSize.Height);
                case TileItemImageScaleMode.StretchVertical:
                    return new Size(imageSize.Width, size.Height);
                case TileItemImageScaleMode.ZoomInside:
                case TileItemImageScaleMode.ZoomOutside:
                case TileItemImageScaleMode.Squeeze:
                    // In squeeze mode an image smaller than the area in both
                    // dimensions is never enlarged.
                    if(scaleMode == TileItemImageScaleMode.Squeeze && imageSize.Width < size.Width && imageSize.Height < size.Height)
                        return imageSize;
                    // These are the area-to-image ratios per axis. The inside modes take the
                    // smaller ratio so the whole image fits, and ZoomOutside takes the larger
                    // ratio so the area is covered. For an area of 200x100 and an image of
                    // 400x100, wK is 0.5 and hK is 1, so ZoomInside yields 200x50 and ZoomOutside
                    // yields 400x100.
                    float wK = (float)size.Width / (float)imageSize.Width;
                    float hK = (float)size.Height / (float)imageSize.Height;
                    float zoomK;
                    // Once an image reaches the area in either dimension, Squeeze uses the same
                    // smaller ratio as ZoomInside; for example, 300x50 in 200x100 shrinks to
                    // 200x33.
                    if(scaleMode == TileItemImageScaleMode.ZoomInside || scaleMode == TileItemImageScaleMode.Squeeze)
                        zoomK = wK > hK ? hK : wK;
                    else
                        zoomK = wK > hK ? wK : hK;
                    // Adding 0.5 before the int cast rounds to the nearest pixel, so 133.4 becomes
                    // 133 and 133.6 becomes 134.
                    return new Size((int)(imageSize.Width * zoomK + 0.5f), (int)(imageSize.Height * zoomK + 0.5f));
            }
            return imageSize;
        }
    }
}
