/*
 * A panel that paints itself double-buffered and can take focus, with the container-control style
 * turned off.
 */
using System.Windows.Forms;
using System.ComponentModel;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Picker {
	[ToolboxItem(false)]
	public class SelectablePanel : Panel {
		public SelectablePanel() {
			SetStyle(ControlStyles.UserPaint | ControlStyles.Selectable | ControlStyles.AllPaintingInWmPaint | ControlStyles.DoubleBuffer, true);
			SetStyle(ControlStyles.ContainerControl, false);
		}
	}
}
