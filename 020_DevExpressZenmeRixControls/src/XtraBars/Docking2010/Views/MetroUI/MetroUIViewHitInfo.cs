/*
 * Hit-test info type for the MetroUI view, built from that view.
 */
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.MetroUI {
	public class MetroUIViewHitInfo : BaseViewHitInfo {
		public MetroUIViewHitInfo(MetroUIView view) : base(view) {
		}
	}
}
