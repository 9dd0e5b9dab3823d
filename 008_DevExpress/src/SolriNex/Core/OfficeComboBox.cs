/*
 * Obsolete wrapper that exposes a menu combo box through the older OfficeControl API; ComboBox
 * casts the wrapped control back to IMenuComboBox.
 */
using DevExpress.SolriNex.Menus;
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use DevExpress.SolriNex.Menus.MenuComboBox")]
	public class OfficeComboBox : OfficeControl {
		internal OfficeComboBox(IMenuComboBox aComboBox) : base(aComboBox) {
		}
		public IMenuComboBox ComboBox { get { return (IMenuComboBox) Control; } }
	}
}
