/*
 * Contracts for color-pick popup pages and their galleries. IColorChoisable bundles color
 * selection, page activation, best-size measuring, popup notifications, key and wheel input and a
 * ColorChanged event. Galleries reach their parent's repository properties through
 * IParentGalleryContainer, and ITooltipFormatProvider supplies the tooltip format and raises the
 * tooltip event.
 */
using System;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;

namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public enum TabType { Custom, Web, System }

    public interface IColorChoisable {
        bool SelectColor(Color color);
        void OnPageActivate();
        void BeginBestSizeCalculation();
        int CalcBestWidth();
        /// <summary>
        /// The height calculation takes a width as input, so the best width is computed first.
        /// </summary>
        int CalcBestHeight(int bestWidth);
        void OnPopupDropDown();
        void OnBeforeShowPopup();

        void ProcessKeyDown(System.Windows.Forms.KeyEventArgs e);
		void ProcessMouseWheel(System.Windows.Forms.MouseEventArgs e);
		event EventHandler<ColorChangedEventArgs> ColorChanged;
    }
    public interface IParentGalleryContainer {
        RepositoryItemColorPickEdit Properties { get; }
    }
    public interface IInternalGalleryControl {
        void SetParent(IParentGalleryContainer parent);
    }
    public interface ITooltipFormatProvider {
        ColorTooltipFormat TooltipFormat { get; }
        void RaiseTooltipShowing(ColorPickEditTooltipShowingEventArgs e);
    }
}
