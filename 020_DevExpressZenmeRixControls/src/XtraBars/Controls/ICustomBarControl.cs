/*
 * Keyboard hooks for custom bar controls: processing of key down, press and up, key filtering, and
 * the hosted Control.
 */
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Controls {
	public interface ICustomBarControl {
		void ProcessKeyDown(KeyEventArgs e);
		bool ProcessKeyPress(KeyPressEventArgs e);
		bool IsNeededKey(KeyEventArgs e);
		bool IsInterceptKey(KeyEventArgs e);
		void ProcessKeyUp(KeyEventArgs e);
		Control Control { get; }
	}
}
