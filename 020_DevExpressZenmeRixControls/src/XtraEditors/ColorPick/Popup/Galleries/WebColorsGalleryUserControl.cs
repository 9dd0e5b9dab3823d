/*
 * System gallery user control whose colors come from a WebColorsSource. The source is created on
 * the first access of ColorsSource and reused afterwards, so every read gets the same source and
 * its cached array.
 */
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    public class WebColorsGalleryUserControl : SystemGalleryUserControl {
        ColorsSourceBase colorsSouce;
        public WebColorsGalleryUserControl(IPopupColorEdit owner) : base(owner) {
        }
        protected override ColorsSourceBase ColorsSource {
            get {
                if(colorsSouce == null) {
                    colorsSouce = new WebColorsSource();
                }
                return colorsSouce;
            }
        }
    }
}
