// Stand-in for the control library's splitter, menu and label: plain markup (flex panes, a list of menu items, a span).
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;

namespace DevExpress.Web.ASPxSplitter {
	public class SplitterClientSideEvents {
		public string PaneResized { get; set; }
	}
	public class SplitterPaneStyle {
		public SplitterPaneStyle() { Paddings = new Paddings(); }
		public Paddings Paddings { get; private set; }
	}
	public class SplitterPaneCollection : List<SplitterPane> {
		readonly Control owner;
		internal SplitterPaneCollection(Control owner) { this.owner = owner; }
		public new void Add(SplitterPane pane) {
			base.Add(pane);
			owner.Controls.Add(pane);
		}
	}
	public class ContentControlCollection {
		readonly Control owner;
		internal ContentControlCollection(Control owner) { this.owner = owner; }
		public void Add(SplitterContentControl content) { owner.Controls.Add(content); }
	}
	public class SplitterContentControl : Control { }
	// A pane is a div of its size along the parent's direction; a pane with panes lays them out across it.
	public class SplitterPane : WebControl {
		public SplitterPane(string name) : base(HtmlTextWriterTag.Div) {
			Name = name;
			PaneStyle = new SplitterPaneStyle();
			Panes = new SplitterPaneCollection(this);
			ContentCollection = new ContentControlCollection(this);
		}
		public string Name { get; private set; }
		public new Unit Size { get; set; }
		public SplitterPaneStyle PaneStyle { get; private set; }
		public SplitterPaneCollection Panes { get; private set; }
		public ContentControlCollection ContentCollection { get; private set; }
		internal void Arrange(Orientation parentOrientation) {
			Attributes["data-pane"] = Name;
			CssClass = "dxsplPane";
			Style["flex"] = "0 0 " + Size.ToString();
			Style["box-sizing"] = "border-box";
			Style["overflow"] = "hidden";
			Style["padding"] = string.Format("{0} {1} {2} {3}", PaneStyle.Paddings.PaddingTop, PaneStyle.Paddings.PaddingRight, PaneStyle.Paddings.PaddingBottom, PaneStyle.Paddings.PaddingLeft).Replace("  ", " ");
			Orientation own = parentOrientation == Orientation.Horizontal ? Orientation.Vertical : Orientation.Horizontal;
			if(Panes.Count > 0) {
				Style["display"] = "flex";
				Style["flex-direction"] = own == Orientation.Horizontal ? "row" : "column";
				foreach(SplitterPane pane in Panes) pane.Arrange(own);
			}
		}
	}
	public class ASPxSplitter : ASPxWebControl {
		public ASPxSplitter() {
			Panes = new SplitterPaneCollection(this);
			ClientSideEvents = new SplitterClientSideEvents();
		}
		/// <summary>
		/// FullscreenMode is only stored here and nothing reads it, unlike the library's splitter,
		/// which then stretches to fill the browser window.
		/// </summary>
		public bool FullscreenMode { get; set; }
		/// <summary>
		/// ShowSeparatorImage is ignored. This stub draws no separators, only a CSS gap of
		/// SeparatorSize between panes, while the library renders separator bars that can be
		/// dragged to resize the panes.
		/// </summary>
		public bool ShowSeparatorImage { get; set; }
		public Unit SeparatorSize { get; set; }
		public Orientation Orientation { get; set; }
		public SplitterPaneCollection Panes { get; private set; }
		public SplitterClientSideEvents ClientSideEvents { get; private set; }
		// The panes are children from the moment they are added.
		protected override void CreateChildControls() { }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			Style["display"] = "flex";
			Style["flex-direction"] = Orientation == Orientation.Horizontal ? "row" : "column";
			Style["gap"] = SeparatorSize.ToString();
			foreach(SplitterPane pane in Panes) pane.Arrange(Orientation);
		}
		protected override string GetStartupScript() {
			if(string.IsNullOrEmpty(ClientSideEvents.PaneResized)) return string.Empty;
			return string.Format("aspxSplitterInit('{0}', {1});", ClientID, ClientSideEvents.PaneResized);
		}
	}
}
namespace DevExpress.Web.ASPxClasses {
	public class Paddings {
		public Unit PaddingTop { get; set; }
		public Unit PaddingLeft { get; set; }
		public Unit PaddingBottom { get; set; }
		public Unit PaddingRight { get; set; }
	}
	public class BorderSide {
		public Unit BorderWidth { get; set; }
	}
}
namespace DevExpress.Web.ASPxMenu {
	using System.Web;
	public class MenuClientSideEvents { public string ItemClick { get; set; } }
	public class MenuItemImage { public Unit Width { get; set; } public Unit Height { get; set; } }
	public class MenuSelectedStyle { public MenuSelectedStyle() { BorderLeft = new BorderSide(); } public BorderSide BorderLeft { get; private set; } }
	public class MenuDropDownButtonStyle {
		public MenuDropDownButtonStyle() { Paddings = new Paddings(); BorderLeft = new BorderSide(); SelectedStyle = new MenuSelectedStyle(); }
		public Paddings Paddings { get; private set; }
		public BorderSide BorderLeft { get; private set; }
		public MenuSelectedStyle SelectedStyle { get; private set; }
	}
	public class MenuItemStyle {
		public MenuItemStyle() { Paddings = new Paddings(); DropDownButtonStyle = new MenuDropDownButtonStyle(); }
		public Unit ImageSpacing { get; set; }
		public Paddings Paddings { get; private set; }
		public Unit Height { get; set; }
		public MenuDropDownButtonStyle DropDownButtonStyle { get; private set; }
	}
	public class MenuItemCollection : List<MenuItem> { }
	public class MenuItem {
		public MenuItem(string text, string name) : this(text, name, string.Empty) { }
		public MenuItem(string text, string name, string imageUrl) {
			Text = text; Name = name; ImageUrl = imageUrl;
			ClientEnabled = true;
			Items = new MenuItemCollection();
		}
		public string Text { get; set; }
		public string Name { get; set; }
		public string ImageUrl { get; set; }
		public string ToolTip { get; set; }
		public bool ClientEnabled { get; set; }
		/// <summary>
		/// DropDownMode is never read here. In the library it gives the item a separate drop-down
		/// button.
		/// </summary>
		public bool DropDownMode { get; set; }
		public MenuItemCollection Items { get; private set; }
	}
	// Items render as a list; a click calls the client ItemClick handler through aspxMenuItemClick.
	public class ASPxMenu : ASPxWebControl {
		public ASPxMenu() {
			Items = new MenuItemCollection();
			Border = new BorderSide();
			Paddings = new Paddings();
			ItemImage = new MenuItemImage();
			ItemStyle = new MenuItemStyle();
			ClientSideEvents = new MenuClientSideEvents();
		}
		/// <summary>
		/// RenderMode, Border, Paddings, ItemImage, ItemStyle, ItemSpacing and ItemImagePosition
		/// are only stored, and none of them reaches the markup. The library menu styles its items
		/// with them.
		/// </summary>
		public ControlRenderMode RenderMode { get; set; }
		public new BorderSide Border { get; private set; }
		public Paddings Paddings { get; private set; }
		public MenuItemImage ItemImage { get; private set; }
		public MenuItemStyle ItemStyle { get; private set; }
		public Unit ItemSpacing { get; set; }
		public bool EnableClientSideAPI { get; set; }
		public ImagePosition ItemImagePosition { get; set; }
		public MenuClientSideEvents ClientSideEvents { get; private set; }
		public MenuItemCollection Items { get; private set; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Ul; } }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			CssClass = "dxm-main";
		}
		protected override void RenderContents(HtmlTextWriter writer) {
			RenderItems(writer, Items);
		}
		void RenderItems(HtmlTextWriter writer, MenuItemCollection items) {
			foreach(MenuItem item in items) {
				// An item with ClientEnabled false only gets an extra CSS class and still carries
				// the same onclick handler, unlike the library, where a disabled item does not
				// respond to clicks.
				writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxm-item" + (item.ClientEnabled ? string.Empty : " dxm-disabled"));
				writer.AddAttribute("data-name", item.Name);
				if(!string.IsNullOrEmpty(item.ToolTip)) writer.AddAttribute(HtmlTextWriterAttribute.Title, item.ToolTip);
				writer.AddAttribute(HtmlTextWriterAttribute.Onclick, string.Format("aspxMenuItemClick(this, '{0}', {1});", ClientID, ClientSideEvents.ItemClick ?? "null"));
				writer.RenderBeginTag(HtmlTextWriterTag.Li);
				if(!string.IsNullOrEmpty(item.Text)) writer.Write(HttpUtility.HtmlEncode(item.Text));
				if(!string.IsNullOrEmpty(item.ImageUrl)) {
					writer.AddAttribute(HtmlTextWriterAttribute.Src, item.ImageUrl);
					writer.AddAttribute(HtmlTextWriterAttribute.Alt, item.ToolTip ?? string.Empty);
					writer.RenderBeginTag(HtmlTextWriterTag.Img);
					writer.RenderEndTag();
				}
				// Sub-items are written as a list nested inside their item. The library shows them
				// in a pop-up submenu instead.
				if(item.Items.Count > 0) {
					writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxm-popup");
					writer.RenderBeginTag(HtmlTextWriterTag.Ul);
					RenderItems(writer, item.Items);
					writer.RenderEndTag();
				}
				writer.RenderEndTag();
			}
		}
	}
}
namespace DevExpress.Web.ASPxEditors {
	using System.Web;
	public class ASPxLabel : ASPxWebControl {
		public string Text { get; set; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
		protected override void RenderContents(HtmlTextWriter writer) { writer.Write(HttpUtility.HtmlEncode(Text)); }
	}
}
