/*
 * Abstract gallery that adds custom color tooltips to the fast-click behavior. It creates a
 * SuperTipManager when constructed and refreshes it on every mouse move. The manager uses this
 * control as its ITooltipFormatProvider, which forwards TooltipFormat and the tooltip-showing
 * event to the parent container's Properties, so SetParent must be called before the cursor moves
 * over items. The standard tooltip client interface reports no info and ShowToolTips false.
 * ColorChangedEventArgs carries a single color.
 */
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public abstract class SuperTipGalleryControl : FastClickGalleryControl, ITooltipFormatProvider, DevExpress.ZenmeRix.Controls.Utils.IToolTipControlClient {
        public SuperTipGalleryControl() {
            SuperTipManager = new SuperTipManager(this);
        }
        protected abstract TabType Tab { get; }
        protected abstract Size ItemSize { get; }
        protected SuperTipManager SuperTipManager { get; private set; }
        protected override void OnMouseMove(MouseEventArgs e) {
            base.OnMouseMove(e);
            RefreshSuperTip();
        }
        protected virtual void RefreshSuperTip() {
            SuperTipManager.Refresh();
        }
        /// <summary>
        /// Builds the item from the subclass's ItemSize and Tab through GalleryHelper.
        /// </summary>
        public virtual GalleryItem CreateItem(Color color) {
            return GalleryHelper.CreateGalleryItemCore(color, ItemSize, Tab);
        }
        public virtual ColorTooltipFormat TooltipFormat {
            get {
                return ParentContainer.Properties.TooltipFormat;
            }
        }
        public void RaiseTooltipShowing(ColorPickEditTooltipShowingEventArgs e) {
            ParentContainer.Properties.RaiseTooltipShowing(e);
        }
        #region IToolTipControlClient Members
        ToolTipControlInfo DevExpress.ZenmeRix.Controls.Utils.IToolTipControlClient.GetObjectInfo(Point point) {
            return null;
        }
        bool DevExpress.ZenmeRix.Controls.Utils.IToolTipControlClient.ShowToolTips {
            get {
                return false;
            }
        }
        #endregion
        /// <summary>
        /// The manager is disposed and cleared before the base dispose runs; the null check makes a
        /// second dispose skip it.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if(disposing && SuperTipManager != null) {
                SuperTipManager.Dispose();
                SuperTipManager = null;
            }
            base.Dispose(disposing);
        }
    }
    public class ColorChangedEventArgs : EventArgs {
        public ColorChangedEventArgs(Color color) {
            Color = color;
        }
        public Color Color { get; private set; }
    }
}
