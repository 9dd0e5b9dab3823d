/*
 * Supplies the web color list as the gallery's colors. CreateColors copies
 * ColorListBoxViewInfo.WebColors, in enumeration order, into a new array, which ColorsSourceBase
 * caches on the first read. CreateWebColors is virtual, so a subclass can supply a different set.
 */
using System.Collections.Generic;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    public class WebColorsSource : ColorsSourceBase {
        static SystemGalleryUserControl.SystemColorsSource systemSource = new SystemGalleryUserControl.SystemColorsSource();
        protected virtual Color[] CreateWebColors() {
            List<Color> userColors = new List<Color>();
            foreach (Color color in ColorListBoxViewInfo.WebColors)
            {
                userColors.Add(color);
            }
            return userColors.ToArray();
        }
        public override Color[] CreateColors() {
            return CreateWebColors();
        }
    }
}
