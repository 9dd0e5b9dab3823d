/*
 * Obsolete wrapper that exposes a menu popup through the older OfficeControl and IOfficeContainer
 * API. Every add, find, count and indexer call goes through Bar, so the popup holds no control
 * list of its own.
 */
using DevExpress.SolriNex.Menus;
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use types in DevExpress.SolriNex.Menus")]
	public class OfficePopup : OfficeControl, IOfficeContainer {
		internal OfficePopup(IMenuPopup aPopup) : base(aPopup) {
		}
		public OfficeControl Add(OfficeControlType aType, int aPosition) {
			return Bar.Add(aType, aPosition);
		}
		public OfficeControl Add(OfficeControlType aType) {
			return Bar.Add(aType);
		}
		public OfficeButton AddButton() {
			return Bar.AddButton();
		}
		public OfficeComboBox AddComboBox() {
			return Bar.AddComboBox();
		}
		public OfficeControl AddDropDown() {
			return Bar.AddDropDown();
		}
		public OfficeControl AddEdit() {
			return Bar.AddEdit();
		}
		public OfficePopup AddPopup() {
			return Bar.AddPopup();
		}
		public OfficeControl Find(string caption, OfficeControlType type) {
			return Bar.Find(caption, type);
		}
		public OfficeControl Find(string caption) {
			return Bar.Find(caption);
		}
		/// <summary>
		/// Creates a new OfficeBar around the popup's bar on each read, so two reads return
		/// different wrapper objects.
		/// </summary>
		public OfficeBar Bar { get { return new OfficeBar(Popup.Bar); } }
		public int Count { get { return Bar.Count; } }
		/// <summary>
		/// Empty means the popup's bar has no controls.
		/// </summary>
		public bool IsEmpty { get { return Count == 0; } }
		public IMenuPopup Popup { get { return (IMenuPopup) Control; } }
		public OfficeControl this[int index] { get { return Bar[index]; } }
	}
}
