/*
 * Hit-test info type for the native MDI view, built from that view.
 */
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.NativeMdi {
	public class NativeMdiViewHitInfo : BaseViewHitInfo {
		public NativeMdiViewHitInfo(NativeMdiView view) : base(view) { }
	}
}
