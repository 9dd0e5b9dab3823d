/*
 * Holds a command group GUID and a numeric bar id as an immutable pair. ToString prints the GUID
 * in braced form, a colon, then the id, e.g. "{…}:5".
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;

namespace DevExpress.SolriNex.Menus
{
	#region CommandBarId Struct
	public struct CommandBarId {
		public readonly Guid CommandGroup;
		public readonly int  BarId;
		public CommandBarId(Guid commandGroup, int barId) {
			this.CommandGroup = commandGroup;
			this.BarId = barId;
		}
		public override string ToString() {
			return string.Format("{0:b}:{1}", this.CommandGroup, this.BarId);
		}
	}
	#endregion CommandBarId Struct
}
