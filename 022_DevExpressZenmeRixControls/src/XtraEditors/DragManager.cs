/*
 * Declares delegate types for completion callbacks and for retrieving child elements through
 * RetrieveChildElementsEventArgs.
 */
using System.Windows.Forms;
using System.Drawing.Drawing2D;

namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public delegate void ExpandCompletedCallback();
	public delegate void RetrieveChildElementsCallback(RetrieveChildElementsEventArgs e);
	public delegate void RetrieveChildElementsEventHandler(object sender, RetrieveChildElementsEventArgs e);
}
