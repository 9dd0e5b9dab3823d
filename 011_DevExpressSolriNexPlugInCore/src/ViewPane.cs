using System.ComponentModel;
using System.Runtime.InteropServices;

using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.PlugInCore
{
	/// <summary>
	/// A COM-visible view pane, hidden from the toolbox, that adds nothing to ViewPaneBase except a
	/// parameterless constructor.
	/// </summary>
	[ComVisible(true)]
	[ToolboxItem(false)]
	public class ViewPane : ViewPaneBase
	{
		public ViewPane()
		{
		}
	}
}
