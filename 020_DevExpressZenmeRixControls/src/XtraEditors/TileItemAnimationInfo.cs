/*
 * Animates a tile's render image by moving its render bounds from a start rectangle to an end
 * rectangle. The base class sets up the timing and turns on UseRenderImage. On each frame it
 * computes the new state, repaints, and on the last frame runs completion. The bounds class
 * interpolates linearly, the spline class sends each edge value through a spline helper, and the
 * arrival class adds a start delay and a fade-in. The spline helpers read StartBounds and
 * EndBounds, so the bounds constructors must set both first.
 */
using System;
using System.Drawing;
using System.Linq;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;

namespace DevExpress.ZenmeRix.Controls.XtraEditors {
    public class TileItemArrivalAnimationInfo : TileItemBoundsSplineAnimationInfo {
        /// <summary>
        /// The delay is added to the duration so it falls inside the animation's run. Opacity drops
        /// to 0 at once, so the tile stays hidden until frames begin, and the fade then follows a
        /// spline from 0 to 1.
        /// </summary>
        public TileItemArrivalAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, Rectangle endBounds, bool invalidateEntireArea, int delayMilliseconds)
            : base(item, milliseconds + delayMilliseconds, animBehavior, animType, endBounds, invalidateEntireArea) {
            this.DelayMilliseconds = delayMilliseconds;
            Item.RenderImageOpacity = 0;
            SplineOpacity = new SplineAnimationHelper();
            SplineOpacity.Init(0d, 1d, 1);
        }
        public int DelayMilliseconds { get; private set; }
        protected SplineAnimationHelper SplineOpacity { get; private set; }
        protected override void FrameStepCore() {
            // The delay is converted at 10000 ticks per millisecond. Until it has passed, the tile
            // stays transparent and its bounds are left as they are.
            if(CurrentTick - BeginTick < (DelayMilliseconds * 10000L)) {
                Item.RenderImageOpacity = 0;
                return;
            }
            float ppp = (float)CurrentFrame / FrameCount;
            // Forcing 1 on the last frame makes the tile end exactly at its end bounds and at full
            // opacity.
            if(IsFinalFrame) ppp = 1;
            Item.RenderImageOpacity = (float)SplineOpacity.CalcSpline(ppp);
            Rectangle bounds = new Rectangle();
            bounds.X = (int)SplineHelperX.CalcSpline(ppp);
            // Y advances 1.3 times faster and is capped at 1, so vertical movement ends at about
            // 77% of the progress while X and size keep changing.
            bounds.Y = (int)SplineHelperY.CalcSpline(Math.Min(1f, ppp * 1.3f));
            bounds.Width = (int)SplineHelperWidth.CalcSpline(ppp);
            bounds.Height = (int)SplineHelperHeight.CalcSpline(ppp);
            Item.RenderImageBounds = bounds;
        }
        /// <summary>
        /// Opacity is set to 1 before the base completion, which may switch off the render image.
        /// </summary>
        protected override void OnAnimationComplete() {
            Item.RenderImageOpacity = 1;
            base.OnAnimationComplete();
        }
    }
    /// <summary>
    /// Uses the same end points as the linear animation, but X, Y, width and height each go through
    /// their own spline helper.
    /// </summary>
    public class TileItemBoundsSplineAnimationInfo : TileItemBoundsAnimationInfo {
        public TileItemBoundsSplineAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, Rectangle endBounds, bool invalidateEntireArea)
            : base(item, milliseconds, animBehavior, animType, endBounds, invalidateEntireArea) {
            SplineHelperX = new SplineAnimationHelper();
            SplineHelperY = new SplineAnimationHelper();
            SplineHelperWidth = new SplineAnimationHelper();
            SplineHelperHeight = new SplineAnimationHelper();

            SplineHelperX.Init(StartBounds.X, EndBounds.X, 1);
            SplineHelperY.Init(StartBounds.Y, EndBounds.Y, 1);
            SplineHelperWidth.Init(StartBounds.Width, EndBounds.Width, 1);
            SplineHelperHeight.Init(StartBounds.Height, EndBounds.Height, 1);
        }
        protected SplineAnimationHelper SplineHelperX { get; private set; }
        protected SplineAnimationHelper SplineHelperY { get; private set; }
        protected SplineAnimationHelper SplineHelperWidth { get; private set; }
        protected SplineAnimationHelper SplineHelperHeight { get; private set; }
        protected override void FrameStepCore() {
            // The int casts truncate, and the final frame is forced to 1 so the tile lands exactly
            // on EndBounds.
            float progressPercent = (float)CurrentFrame / FrameCount;
            if(IsFinalFrame) progressPercent = 1;
            Rectangle bounds = new Rectangle();
            bounds.X = (int)SplineHelperX.CalcSpline(progressPercent);
            bounds.Y = (int)SplineHelperY.CalcSpline(progressPercent);
            bounds.Width = (int)SplineHelperWidth.CalcSpline(progressPercent);
            bounds.Height = (int)SplineHelperHeight.CalcSpline(progressPercent);
            Item.RenderImageBounds = bounds;
        }
    }
    public class TileItemBoundsAnimationInfo : TileItemBaseAnimationInfo {
        /// <summary>
        /// Chains to the delta constructor with a delta of 0 and then replaces both ends. The end
        /// becomes the given rectangle and the start becomes the current RenderImageBounds, so the
        /// animation continues from where the image is drawn now.
        /// </summary>
        public TileItemBoundsAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, Rectangle endBounds, bool invalidateEntireArea)
            : this(item, milliseconds, animBehavior, animType, 0, false, invalidateEntireArea) {
            EndBounds = endBounds;
            StartBounds = Item.RenderImageBounds;
        }
        public TileItemBoundsAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, int delta, bool isGrow)
            : this(item, milliseconds, animBehavior, animType, delta, isGrow, false) {
        }
        /// <summary>
        /// Grows or shrinks the item's Bounds by delta on every side. A delta of 4 with isGrow on a
        /// 100×100 tile at 10,10 ends at 6,6 with size 108×108.
        /// </summary>
        public TileItemBoundsAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, int delta, bool isGrow, bool invalidateEntireArea)
            : base(item, milliseconds, animBehavior, animType, invalidateEntireArea) {
            IsGrow = isGrow;
            MaxDelta = delta;
            Rectangle rect = Item.Bounds;
            int deltaRes = IsGrow ? MaxDelta : -MaxDelta;
            rect.Inflate(deltaRes, deltaRes);
            EndBounds = rect;
            StartBounds = Item.Bounds;
        }
        public bool IsGrow { get; private set; }
        public int MaxDelta { get; set; }
        public Rectangle EndBounds { get; private set; }
        public Rectangle StartBounds { get; private set; }
        /// <summary>
        /// Smallest rectangle covering both the start and end bounds: start 0,0 50×50 and end 20,10
        /// 50×50 give 0,0 70×60.
        /// </summary>
        protected Rectangle InvalidBounds {
            get {
                Rectangle loc = new Rectangle(Math.Min(StartBounds.X, EndBounds.X), Math.Min(StartBounds.Y, EndBounds.Y), 0, 0);
                loc.Width = Math.Max(StartBounds.Right, EndBounds.Right) - loc.X;
                loc.Height = Math.Max(StartBounds.Bottom, EndBounds.Bottom) - loc.Y;
                return loc;
            }
        }
        /// <summary>
        /// Repaints the whole client area, or only the area the movement covers instead of the
        /// item's OuterBounds.
        /// </summary>
        protected override void Invalidate() {
            if(InvalidateEntireArea) {
                Item.GroupInfo.ControlInfo.Owner.Invalidate(Item.GroupInfo.ControlInfo.Owner.ClientRectangle);
            }
            else {
                Item.GroupInfo.ControlInfo.Owner.Invalidate(InvalidBounds);
            }
        }
        protected override void FrameStepCore() {
            float progressPercent = (float)CurrentFrame / FrameCount;
            if(IsFinalFrame) progressPercent = 1;
            Rectangle bounds = Rectangle.Empty;
            // Linear step: at frame 25 of 100 with X going from 0 to 200, X is 50.
            bounds.X = StartBounds.X + (int)(progressPercent * (EndBounds.X - StartBounds.X));
            bounds.Y = StartBounds.Y + (int)(progressPercent * (EndBounds.Y - StartBounds.Y));
            bounds.Width = StartBounds.Width + (int)(progressPercent * (EndBounds.Width - StartBounds.Width));
            bounds.Height = StartBounds.Height + (int)(progressPercent * (EndBounds.Height - StartBounds.Height));
            Item.RenderImageBounds = bounds;
        }
    }
    public class TileItemBaseAnimationInfo : BaseAnimationInfo {
        /// <summary>
        /// 10000L keeps the multiplication in 64 bits, so long durations cannot overflow before the
        /// division. 300 ms gives 30000, passed along with 100 as the last argument.
        /// </summary>
        public TileItemBaseAnimationInfo(TileItemViewInfo item, object animationId, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, bool invalidateEntireArea)
            : base(item.GroupInfo.ControlInfo.Owner.AnimationHost, animationId, (int)(10000L * milliseconds / 100L), 100) {
            Item = item;
            Item.UseRenderImage = true;
            AnimationBehavior = animBehavior;
            InvalidateEntireArea = invalidateEntireArea;
            ItemAnimationType = animType;
        }
        /// <summary>
        /// Uses the tile item itself as the animation id.
        /// </summary>
        public TileItemBaseAnimationInfo(TileItemViewInfo item, int milliseconds, TileItemAnimationBehavior animBehavior, TileItemAnimationType animType, bool invalidateEntireArea)
            : this(item, item.Item, milliseconds, animBehavior, animType, invalidateEntireArea) {
        }
        public TileItemAnimationBehavior AnimationBehavior { get; private set; }
        public TileItemAnimationType ItemAnimationType { get; private set; }
        public TileItemViewInfo Item { get; private set; }
        /// <summary>
        /// The new bounds are applied and repainted before completion runs, so the last frame is
        /// drawn before any completion step switches off the render image.
        /// </summary>
        public override void FrameStep() {
            FrameStepCore();
            Invalidate();
            if(IsFinalFrame) OnAnimationComplete();
        }
        public bool InvalidateEntireArea { get; private set; }
        protected virtual void FrameStepCore() {
        }
        protected virtual void Invalidate() {
            // Repaints the whole client area when asked, and otherwise only the item's
            // OuterBounds.
            if(InvalidateEntireArea) {
                Item.GroupInfo.ControlInfo.Owner.Invalidate(Item.GroupInfo.ControlInfo.Owner.ClientRectangle);
            }
            else {
                Item.GroupInfo.ControlInfo.Owner.Invalidate(Item.OuterBounds);
            }
        }
        /// <summary>
        /// Always clears ForceUseBoundsAnimation. The render image is switched off only for
        /// MakeContentAlwaysVisible. If the control is waiting to resume content animation after
        /// leaving drag mode, it resumes once no ExitDrag animations are reported, and the flag is
        /// cleared so this happens only once.
        /// </summary>
        protected virtual void OnAnimationComplete() {
            Item.ForceUseBoundsAnimation = false;
            if(AnimationBehavior == TileItemAnimationBehavior.MakeContentAlwaysVisible) {
                Item.UseRenderImage = false;
            }
            if(Item.GroupInfo.ControlInfo.ShouldResumeAnimationsAfterExitDragMode &&
                !Item.GroupInfo.ControlInfo.HasAnimations(TileItemAnimationType.ExitDrag)) {
                Item.GroupInfo.ControlInfo.ResumeContentAnimation();
                Item.GroupInfo.ControlInfo.ShouldResumeAnimationsAfterExitDragMode = false;
            }
        }
    }
}
