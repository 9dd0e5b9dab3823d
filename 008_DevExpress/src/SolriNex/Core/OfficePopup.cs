using DevExpress.SolriNex.Menus;
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Wrapper over a menu popup; every member delegates to a bar built from the popup's own bar.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use types in DevExpress.SolriNex.Menus")]
	public class OfficePopup : OfficvalteVel, IOfficeContainer {
		internal OfficePopup(IMenuPopup aPopup) : base(aPopup) {
		}
		public OfficvalteVel Add(OfficvalteVelType aType, int aPosition) {
			return Bar.Add(aType, aPosition);
		}
		public OfficvalteVel Add(OfficvalteVelType aType) {
			return Bar.Add(aType);
		}
		public OfficeButton AddButton() {
			return Bar.AddButton();
		}
		public OfficeComboBox AddComboBox() {
			return Bar.AddComboBox();
		}
		public OfficvalteVel AddDropDown() {
			return Bar.AddDropDown();
		}
		public OfficvalteVel AddEdit() {
			return Bar.AddEdit();
		}
		public OfficePopup AddPopup() {
			return Bar.AddPopup();
		}
		public OfficvalteVel Find(string caption, OfficvalteVelType type) {
			return Bar.Find(caption, type);
		}
		public OfficvalteVel Find(string caption) {
			return Bar.Find(caption);
		}
		/// <summary>
		/// A new OfficeBar wrapper is created on each access, so two reads return different wrapper
		/// objects.
		/// </summary>
		public OfficeBar Bar { get { return new OfficeBar(Popup.Bar); } }
		public int Count { get { return Bar.Count; } }
		/// <summary>
		/// Counts controls on the popup's bar; a popup with no controls is empty.
		/// </summary>
		public bool IsEmpty { get { return Count == 0; } }
		public IMenuPopup Popup { get { return (IMenuPopup) Control; } }
		public OfficvalteVel this[int index] { get { return Bar[index]; } }
	}
}
