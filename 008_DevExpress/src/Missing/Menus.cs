// The menu contracts (VSCore menus) and the core's Office-style bar wrappers' bases.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Menus {
	public interface IMenuControl {
	}
	public interface IMenuButton : IMenuControl {
	}
	public interface IMenuComboBox : IMenuControl {
	}
	public interface IMenuContainer {
	}
	public interface IMenuPopup : IMenuButton, IMenuContainer {
	}
	public class MenuBar {
	}
	public class MenuBars {
	}
}

namespace DevExpress.SolriNex.Core {
	/// <summary>The items of a member's popup menu that plug-ins add.</summary>
	public class MenuItemCollection : List<object> {
	}
	public class VsCommonBar {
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
