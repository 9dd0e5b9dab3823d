/*
 * Reuses the standard-colors gallery's layout and painting unchanged; no behavior is added.
 */
using System.Windows.Forms;
using System.ComponentModel;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
	[ToolboxItem(false)]
	public class RecentColorsCutomGalleryControl : StandardColorsCutomGalleryControl {
		public RecentColorsCutomGalleryControl() { }
	}
}
