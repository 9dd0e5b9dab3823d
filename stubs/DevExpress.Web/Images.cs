// Stand-in for the control library's image sets: named images whose URLs come from the owner's embedded resources unless set.
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxClasses {
	[Flags]
	public enum ImageFlags { Empty = 0, SpriteImage = 1 }
	public class ImageInfo {
		public ImageInfo(string name, ImageFlags flags, int width, int height) : this(name, flags, width, height, null) { }
		public ImageInfo(string name, ImageFlags flags, int width, int height, Func<string> toolTip) {
			Name = name; Flags = flags; Width = width; Height = height; ToolTip = toolTip;
		}
		public string Name { get; private set; }
		public ImageFlags Flags { get; private set; }
		public int Width { get; private set; }
		public int Height { get; private set; }
		public Func<string> ToolTip { get; private set; }
	}
	public class ImageProperties {
		public string Url { get; set; }
		public Unit Width { get; set; }
		public Unit Height { get; set; }
		public string AlternateText { get; set; }
		public string ToolTip { get; set; }
		public void AssignToControl(Image image, bool designMode) {
			image.ImageUrl = Url ?? string.Empty;
			if(!Width.IsEmpty) image.Width = Width;
			if(!Height.IsEmpty) image.Height = Height;
			image.AlternateText = string.IsNullOrEmpty(AlternateText) ? (ToolTip ?? string.Empty) : AlternateText;
			if(!string.IsNullOrEmpty(ToolTip)) image.ToolTip = ToolTip;
		}
	}
	public abstract class ImagesBase {
		readonly ISkinOwner owner;
		readonly Dictionary<string, ImageProperties> images = new Dictionary<string, ImageProperties>();
		List<ImageInfo> infos;
		protected ImagesBase(ISkinOwner owner) { this.owner = owner; }
		protected ISkinOwner Owner { get { return owner; } }
		// The image as the page author sets it.
		protected ImageProperties GetImage(string name) {
			ImageProperties image;
			if(!images.TryGetValue(name, out image)) images[name] = image = new ImageProperties();
			return image;
		}
		// The image to render: the author's URL, else the embedded resource "<path><name>.png"; size and tooltip from the image list.
		public ImageProperties GetImageProperties(Page page, string name) {
			ImageProperties own = GetImage(name);
			ImageInfo info = GetInfos().Find(i => i.Name == name);
			ImageProperties result = new ImageProperties { Url = own.Url, AlternateText = own.AlternateText, ToolTip = own.ToolTip, Width = own.Width, Height = own.Height };
			if(string.IsNullOrEmpty(result.Url) && page != null)
				result.Url = page.ClientScript.GetWebResourceUrl(GetResourceType(), GetResourceImagePath() + name + ".png");
			if(info != null) {
				if(result.Width.IsEmpty) result.Width = Unit.Pixel(info.Width);
				if(result.Height.IsEmpty) result.Height = Unit.Pixel(info.Height);
				if(string.IsNullOrEmpty(result.ToolTip) && info.ToolTip != null) result.ToolTip = info.ToolTip();
			}
			return result;
		}
		List<ImageInfo> GetInfos() {
			if(infos == null) {
				infos = new List<ImageInfo>();
				PopulateImageInfoList(infos);
			}
			return infos;
		}
		protected virtual void PopulateImageInfoList(List<ImageInfo> list) { }
		protected virtual Type GetResourceType() { return GetType(); }
		protected virtual string GetResourceImagePath() { return string.Empty; }
	}
}
namespace DevExpress.Web.ASPxClasses.Localization {
	using System.Reflection;
	using System.Resources;
	using DevExpress.Utils.Localization;
	// Strings from the resx named by ResxName in the localizer's assembly; missing ones from the wrapped localizer.
	public abstract class ASPxResLocalizerBase<T> : XtraLocalizer<T> where T : struct {
		readonly XtraLocalizer<T> localizer;
		System.Resources.ResourceManager manager;
		protected ASPxResLocalizerBase(XtraLocalizer<T> localizer) { this.localizer = localizer; }
		protected abstract string GlobalResourceAssemblyName { get; }
		protected abstract string ResxName { get; }
		public override string GetLocalizedString(T id) {
			if(manager == null) manager = new System.Resources.ResourceManager(ResxName, GetType().Assembly);
			string result = null;
			try { result = manager.GetString(id.ToString()); } catch(MissingManifestResourceException) { }
			return result ?? localizer.GetLocalizedString(id);
		}
		protected override void PopulateStringTable() { }
		public override XtraLocalizer<T> CreateResXLocalizer() { return this; }
	}
	public class ASPxActiveLocalizerProvider<T> : ActiveLocalizerProvider<T> where T : struct {
		public ASPxActiveLocalizerProvider(CreateLocalizerMethod<T> creator) : base(creator) { }
	}
}
