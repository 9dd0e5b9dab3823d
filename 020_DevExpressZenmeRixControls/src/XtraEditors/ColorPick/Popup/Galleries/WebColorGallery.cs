/*
 * Web-color gallery control with SystemGalleryControl's behavior, hidden from the toolbox.
 */
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using System.ComponentModel;
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    [ToolboxItem(false)]
    public class WebColorGallery : SystemGalleryControl {
    }
}
