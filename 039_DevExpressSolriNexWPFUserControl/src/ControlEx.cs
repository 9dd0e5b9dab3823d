/*
 * Extension methods that convert CategoryInfo and LevelInfo data to and from list items. The Name
 * maps to Text and the image is carried as PNG bytes. Item images are encoded with a new
 * PngBitmapEncoder, so a round trip yields PNG data whatever the source format was.
 */
using DevExpress.SolriNex.WPFUserControls.ColorProcessing;
using DevExpress.ZenmeRix.Achievements;

namespace DevExpress.SolriNex.WPFUserControls {
    public static class ControlEx {
        /// <summary>
        /// info is dereferenced without a check, so a null argument throws NullReferenceException;
        /// LoadFromInfos skips nulls before calling this.
        /// </summary>
        public static CategoryItem ToItem(this CategoryInfo info) {
            return new CategoryItem() {
                Text = info.Name,
                Image = ImageProcessing.PngImageFromStream(info.Image)
            };
        }
        public static CategoryInfo ToInfo(this CategoryItem item) {
            byte[] data = ImageProcessing.GetStream(item.Image, new System.Windows.Media.Imaging.PngBitmapEncoder());
            return new CategoryInfo(item.Text, data);
        }
        public static LevelItem ToItem(this LevelInfo info) {
            return new LevelItem() {
                Text = info.Name,
                Image = ImageProcessing.PngImageFromStream(info.Image)
            };
        }
        public static LevelInfo ToInfo(this LevelItem item) {
            byte[] data = ImageProcessing.GetStream(item.Image, new System.Windows.Media.Imaging.PngBitmapEncoder());
            return new LevelInfo(item.Text, data);
        }
    }
}
