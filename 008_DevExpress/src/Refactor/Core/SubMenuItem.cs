/*
 * Represents one entry in a smart-tag menu, holding display text, an optional image and nested
 * child items, and exposes it through ISmartTagItem by handing behaviour to a ContentProvider.
 * Text is fixed at construction, while the provider, tag, image and children are attached
 * afterwards. Through the interface the item reports no children and the Default item type. The
 * child list is reachable only through the public SubMenuItems and HasSubMenuItems members.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.Core;
using System.Windows.Forms;
using System.Drawing;

namespace DevExpress.Refactor.Core {
	public class SubMenuItem : ISmartTagItem {
		private string _Name;
		private string _Caption;
		private string _HintText;
		private string _ParentMenu;
		private ContentProvider _Provider;
		private Object _Tag;
		private TransparentBitmap _Image;
		private List<SubMenuItem> _SubMenuItems;

		/// <summary>
		/// The name doubles as the caption, so new SubMenuItem("x") has Name and Caption both "x"
		/// and an empty hint.
		/// </summary>
		public SubMenuItem(string name)
			: this(name, name, string.Empty) {
		}
		public SubMenuItem(string name, string caption)
			: this(name, caption, string.Empty) {
		}
		/// <summary>
		/// Each setter turns null into an empty string, so Name, Caption and HintText never return
		/// null.
		/// </summary>
		public SubMenuItem(string name, string caption, string hintText) {
			SetName(name);
			SetCaption(caption);
			SetHintText(hintText);
		}
		private void SetName(string value) {
			_Name = value;
			if(_Name == null) _Name = string.Empty;
		}
		private void SetCaption(string value) {
			_Caption = value;
			if(_Caption == null) _Caption = string.Empty;
		}
		private void SetHintText(string value) {
			_HintText = value;
			if(_HintText == null) _HintText = string.Empty;
		}
		public void SetProvider(ContentProvider value) {
			_Provider = value;
		}
		/// <summary>
		/// The list is created on the first add, so an item without children keeps it null; the
		/// readers below treat null and empty alike.
		/// </summary>
		public void AddSubMenuItem(SubMenuItem subMenuItem) {
			if(_SubMenuItems == null) _SubMenuItems = new List<SubMenuItem>();
			_SubMenuItems.Add(subMenuItem);
		}
		public string ParentMenu {
			get { return _ParentMenu; }
		}
		/// <summary>
		/// True when no provider is attached or when the attached provider does not draw its own
		/// preview.
		/// </summary>
		public bool ShowBigHint {
			get {
				if(_Provider == null) return true;
				return !_Provider.HasOwnPreview;
			}
		}

		#region ISmartTagItem Members
		/// <summary>
		/// The interface members from here on dereference _Provider, so SetProvider must be called
		/// before the item is shown, previewed or executed.
		/// </summary>
		string ISmartTagItem.GetContextString() {
			return _Provider.GetContextString();
		}
		ISmartTagItem[] ISmartTagItem.GetSubMenuItems() {
			return new ISmartTagItem[] { };
		}
		ISmartTagItem ISmartTagItem.GetSubMenuItem(string name) {
			return null;
		}
		/// <summary>
		/// Anything other than a SubMenuItem, including null, clears the provider's selection.
		/// </summary>
		void ISmartTagItem.SelectMenuItem(ISmartTagItem item) {
			if(item is SubMenuItem)
				_Provider.SetSelectedSubMenuItem(item as SubMenuItem);
			else
				_Provider.SetSelectedSubMenuItem(null);
		}
		void ISmartTagItem.Execute() {
			_Provider.Execute();
		}
		void ISmartTagItem.ShowPreview(Rectangle rectangle) {
			_Provider.ShowContentPreview(rectangle);
		}
		void ISmartTagItem.ShowPreview(Rectangle rectangle, out Rectangle[] rectangles, out HintSurface legend) {
			_Provider.ShowContentPreview(rectangle, out rectangles, out legend);
		}
		void ISmartTagItem.HidePreview(Rectangle rectangle) {
			_Provider.HideContentPreview(rectangle);
		}

		string ISmartTagItem.Name {
			get { return Name; }
		}
		string ISmartTagItem.Caption {
			get { return Caption; }
		}
		string ISmartTagItem.HintCaption {
			get { return Caption; }
		}
		string ISmartTagItem.HintText {
			get { return HintText; }
		}
		bool ISmartTagItem.HasSubMenuItems {
			get { return false; }
		}
		SmartTagItemType ISmartTagItem.ItemType {
			get { return SmartTagItemType.Default; }
		}
		SmartTagProviderBase ISmartTagItem.Provider {
			get { return _Provider.SmartTagProvider; }
			set { _Provider.SmartTagProvider = value; }
		}
		#endregion

		public string Name {
			get { return _Name; }
		}
		public string Caption {
			get { return _Caption; }
		}
		public string HintText {
			get { return _HintText; }
		}
		public ContentProvider Provider {
			get { return _Provider; }
		}
		public Object Tag {
			get { return _Tag; }
			set { _Tag = value; }
		}
		public int ImageIndex { get; set; }
		/// <summary>
		/// One TransparentBitmap is created on the first set of either Image or ImageBackColor and
		/// then shared, so both properties edit the same object. Reading either before any set
		/// gives null or Color.Empty.
		/// </summary>
		public Bitmap Image {
			get {
				if(_Image == null) return null;
				return _Image.Bitmap;
			}
			set {
				if(_Image == null) _Image = new TransparentBitmap(value);
				else _Image.Bitmap = value;
			}
		}
		public Color ImageBackColor {
			get {
				if(_Image == null) return Color.Empty;
				return _Image.TransparentColor;
			}
			set { 
				if(_Image == null) _Image = new TransparentBitmap(value);
				else _Image.TransparentColor = value; 
			}
		}
		public TransparentBitmap TransparentBitmap {
			get { return _Image; }
		}
		/// <summary>
		/// A new array is built on each read, so changing it leaves the item's own child list
		/// untouched.
		/// </summary>
		public SubMenuItem[] SubMenuItems {
			get {
				if(_SubMenuItems == null || _SubMenuItems.Count == 0) return new SubMenuItem[] { };
				return _SubMenuItems.ToArray();
			}
		}
		public bool HasSubMenuItems {
			get {
				return _SubMenuItems != null && _SubMenuItems.Count > 0;
			}
		}
	}
}
