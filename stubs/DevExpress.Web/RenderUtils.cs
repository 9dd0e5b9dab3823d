// Stand-in for the control library's render helpers, browser info, view-state helpers, resource and path helpers, properties base.
using System;
using System.ComponentModel;
using System.IO;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxClasses.Internal {
	public class BrowserInfo {
		readonly bool isIE;
		readonly double version;
		public BrowserInfo(HttpBrowserCapabilities capabilities) {
			if(capabilities == null) return;
			string browser = capabilities.Browser ?? string.Empty;
			isIE = browser == "IE" || browser == "InternetExplorer";
			version = capabilities.MajorVersion;
		}
		public bool IsIE { get { return isIE; } }
		public double Version { get { return version; } }
	}
	public static class RenderUtils {
		public static BrowserInfo Browser {
			get {
				HttpContext context = HttpContext.Current;
				return new BrowserInfo(context != null ? context.Request.Browser : null);
			}
		}
		public static WebControl CreateDiv() { return new WebControl(HtmlTextWriterTag.Div); }
		public static WebControl CreateWebControl(HtmlTextWriterTag tag) { return new WebControl(tag); }
		public static Image CreateImage() { return new Image(); }
		public static void SetCursor(WebControl control, string cursor) { control.Style[HtmlTextWriterStyle.Cursor] = cursor; }
		public static string GetPointerCursor() { return "pointer"; }
		// Gives the target the source's size, CSS class and styles; with moveFromSource the source loses them.
		public static void AssignAttributes(WebControl source, WebControl target, bool moveFromSource) {
			if(!source.Width.IsEmpty) target.Width = source.Width;
			if(!source.Height.IsEmpty) target.Height = source.Height;
			foreach(string key in source.Style.Keys)
				target.Style[key] = source.Style[key];
			if(moveFromSource) {
				source.Width = Unit.Empty;
				source.Height = Unit.Empty;
				source.Style.Clear();
			}
		}
		// Renders the control's children (made first, as FindControl makes them) to a string.
		public static string GetControlChildrenRenderResult(Control control) {
			control.FindControl("_");
			using(StringWriter text = new StringWriter()) {
				HtmlTextWriter writer = new HtmlTextWriter(text);
				foreach(Control child in control.Controls)
					child.RenderControl(writer);
				return text.ToString();
			}
		}
	}
	public static class ViewStateUtils {
		public static T GetProperty<T>(StateBag viewState, string key, T defaultValue) {
			object value = viewState[key];
			return value == null ? defaultValue : (T)value;
		}
		public static void SetObjectProperty(StateBag viewState, string key, object defaultValue, object value) {
			if(object.Equals(value, defaultValue)) viewState.Remove(key);
			else viewState[key] = value;
		}
	}
}
namespace DevExpress.Web.ASPxClasses {
	using DevExpress.Web.ASPxClasses.Internal;
	public static class ResourceManager {
		public static void RegisterCssResource(Page page, Type type, string resourceName) {
			if(page == null) return;
			string key = "dxcss_" + resourceName;
			string link = string.Format("<link rel=\"stylesheet\" type=\"text/css\" href=\"{0}\" />", HttpUtility.HtmlAttributeEncode(page.ClientScript.GetWebResourceUrl(type, resourceName)));
			if(page.Header != null) {
				if(page.Header.FindControl(key) == null) page.Header.Controls.Add(new LiteralControl(link) { ID = key });
			} else
				page.ClientScript.RegisterClientScriptBlock(type, key, link, false);
		}
	}
	public static class DesignServices {
		public static string MapPath(ISite site, string path) {
			IWebApplication application = site == null ? null : site.GetService(typeof(IWebApplication)) as IWebApplication;
			return application == null ? path : application.MapPath(path);
		}
	}
	// The design host's view of the web project (only MapPath is asked for).
	public interface IWebApplication { string MapPath(string path); }
	public static class UrlUtils {
		// "~/a.xml" and relative paths resolve against the application; absolute file paths stay.
		public static string ResolvePhysicalPath(string path) {
			if(string.IsNullOrEmpty(path) || Path.IsPathRooted(path) && !path.StartsWith("/")) return path;
			HttpContext context = HttpContext.Current;
			return context == null ? path : context.Server.MapPath(path);
		}
	}
	public abstract class PropertiesBase : IStateManager {
		readonly IPropertiesOwner owner;
		readonly StateBag viewState = new StateBag();
		protected PropertiesBase() { }
		protected PropertiesBase(IPropertiesOwner owner) { this.owner = owner; }
		protected StateBag ViewState { get { return viewState; } }
		protected StateBag ReadOnlyViewState { get { return viewState; } }
		protected bool IsReadOnlyViewState { get { return false; } }
		protected object GetObjectProperty(string key, object defaultValue) { return ViewState[key] ?? defaultValue; }
		protected void SetObjectProperty(string key, object defaultValue, object value) { ViewStateUtils.SetObjectProperty(ViewState, key, defaultValue, value); }
		protected int GetIntProperty(string key, int defaultValue) { return ViewStateUtils.GetProperty(ViewState, key, defaultValue); }
		protected void SetIntProperty(string key, int defaultValue, int value) { ViewStateUtils.SetObjectProperty(ViewState, key, defaultValue, value); }
		protected object GetEnumProperty(string key, object defaultValue) { return ViewState[key] ?? defaultValue; }
		protected void SetEnumProperty(string key, object defaultValue, object value) { ViewStateUtils.SetObjectProperty(ViewState, key, defaultValue, value); }
		protected void Changed() { if(owner != null) owner.Changed(this); }
		bool IStateManager.IsTrackingViewState { get { return ((IStateManager)viewState).IsTrackingViewState; } }
		void IStateManager.LoadViewState(object state) { ((IStateManager)viewState).LoadViewState(state); }
		object IStateManager.SaveViewState() { return ((IStateManager)viewState).SaveViewState(); }
		void IStateManager.TrackViewState() { ((IStateManager)viewState).TrackViewState(); }
	}
}
