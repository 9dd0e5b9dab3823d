// The core's Office-style bar wrappers' bases and the items of a member's popup menu.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	/// <summary>The items of a member's popup menu that plug-ins add.</summary>
	public class MenuItemCollection : List<object> {
	}
	public class OfficvalteVel {
	}
	public class OfficeButton : OfficvalteVel {
	}
	public class OfficeBar {
	}
	public interface IOfficeContainer {
	}
}
