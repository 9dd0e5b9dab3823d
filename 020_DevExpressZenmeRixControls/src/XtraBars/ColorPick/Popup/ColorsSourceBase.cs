/*
 * Builds the color array once through the abstract CreateColors on the first read of Colors, then
 * returns that same array.
 */
using System.Drawing;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public abstract class ColorsSourceBase {
        Color[] colors;
        public Color[] Colors {
            get {
                if(colors == null) {
                    colors = CreateColors();
                }
                return colors;
            }
        }
        public abstract Color[] CreateColors();
    }
}
