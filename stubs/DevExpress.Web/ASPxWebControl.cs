// Stand-in for the control library's web control base: view-state properties, scripts and hidden fields, post data, callbacks, images.
using System;
using System.Collections.Specialized;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;

[assembly: WebResource("DevExpress.Web.Scripts.Core.js", "text/javascript")]
[assembly: WebResource("DevExpress.Web.Scripts.StateController.js", "text/javascript")]

namespace DevExpress.Web { static class NamespaceMarker { } }
namespace DevExpress.Web.ASPxClasses {
	public interface IRequiresLoadPostDataControl { }
	public interface ISkinOwner { }
	public interface IPropertiesOwner { void Changed(PropertiesBase properties); }
	public enum ControlRenderMode { Classic, Lightweight }
	public enum ImagePosition { Left, Right, Top, Bottom }
	[AttributeUsage(AttributeTargets.Property)]
	public class AutoFormatEnableAttribute : Attribute { }

	public abstract class ASPxWebControl : WebControl, ICallbackEventHandler, IPostBackDataHandler, IPropertiesOwner, ISkinOwner, INamingContainer {
		internal const string CoreScriptResourceName = "DevExpress.Web.Scripts.Core.js";
		ImagesBase images;
		bool postDataLoaded;
		protected ASPxWebControl() { }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		public new bool DesignMode { get { return base.DesignMode; } }
		protected ImagesBase ImagesInternal {
			get {
				if(images == null) images = CreateImages();
				return images;
			}
		}
		protected virtual ImagesBase CreateImages() { return null; }
		protected bool IsCallback { get { return Page != null && Page.IsCallback; } }

		#region view-state properties
		protected string GetStringProperty(string key, string defaultValue) { object value = ViewState[key]; return value == null ? defaultValue : (string)value; }
		protected void SetStringProperty(string key, string defaultValue, string value) { SetObject(key, defaultValue, value); }
		protected bool GetBoolProperty(string key, bool defaultValue) { object value = ViewState[key]; return value == null ? defaultValue : (bool)value; }
		protected void SetBoolProperty(string key, bool defaultValue, bool value) { SetObject(key, defaultValue, value); }
		protected int GetIntProperty(string key, int defaultValue) { object value = ViewState[key]; return value == null ? defaultValue : (int)value; }
		protected void SetIntProperty(string key, int defaultValue, int value) { SetObject(key, defaultValue, value); }
		protected object GetEnumProperty(string key, object defaultValue) { object value = ViewState[key]; return value ?? defaultValue; }
		protected void SetEnumProperty(string key, object defaultValue, object value) { SetObject(key, defaultValue, value); }
		protected object GetObjectProperty(string key, object defaultValue) { object value = ViewState[key]; return value ?? defaultValue; }
		protected void SetObjectProperty(string key, object defaultValue, object value) { SetObject(key, defaultValue, value); }
		void SetObject(string key, object defaultValue, object value) {
			if(object.Equals(value, defaultValue)) ViewState.Remove(key);
			else ViewState[key] = value;
		}
		void IPropertiesOwner.Changed(PropertiesBase properties) { }
		protected virtual IStateManager[] GetStateManagedObjects() { return new IStateManager[0]; }
		protected override void TrackViewState() {
			base.TrackViewState();
			foreach(IStateManager item in GetStateManagedObjects()) item.TrackViewState();
		}
		protected override object SaveViewState() {
			IStateManager[] items = GetStateManagedObjects();
			object[] state = new object[items.Length + 1];
			state[0] = base.SaveViewState();
			for(int i = 0; i < items.Length; i++) state[i + 1] = items[i].SaveViewState();
			return state;
		}
		protected override void LoadViewState(object savedState) {
			object[] state = savedState as object[];
			if(state == null) { base.LoadViewState(savedState); return; }
			base.LoadViewState(state[0]);
			IStateManager[] items = GetStateManagedObjects();
			for(int i = 0; i < items.Length && i + 1 < state.Length; i++)
				if(state[i + 1] != null) items[i].LoadViewState(state[i + 1]);
		}
		#endregion

		#region control hierarchy
		// Post data is read first when the control asks for it while its children are made.
		protected override void CreateChildControls() {
			if(CanLoadPostDataOnCreateControls() && !postDataLoaded && Page != null && Page.IsPostBack) {
				postDataLoaded = true;
				LoadPostData(Page.Request.Form);
			}
			Controls.Clear();
			CreateControlHierarchy();
		}
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
		protected virtual bool CanLoadPostDataOnCreateControls() { return false; }
		protected void ResetControlHierarchy() { ChildControlsCreated = false; }
		protected virtual bool HasRootTag() { return true; }
		protected virtual bool HasContent() { return true; }
		#endregion

		#region post data and callbacks
		protected override void OnInit(EventArgs e) {
			base.OnInit(e);
			if(this is IRequiresLoadPostDataControl && Page != null) Page.RegisterRequiresPostBack(this);
		}
		protected virtual bool LoadPostData(NameValueCollection postCollection) { return false; }
		bool IPostBackDataHandler.LoadPostData(string postDataKey, NameValueCollection postCollection) {
			if(CanLoadPostDataOnCreateControls()) {
				EnsureChildControls();
				return false;
			}
			return LoadPostData(postCollection);
		}
		void IPostBackDataHandler.RaisePostDataChangedEvent() { }
		protected virtual bool IsCallBacksEnabled() { return false; }
		protected virtual void RaiseCallbackEvent(string eventArgument) { }
		protected virtual object GetCallbackResult() { return null; }
		void ICallbackEventHandler.RaiseCallbackEvent(string eventArgument) { RaiseCallbackEvent(eventArgument); }
		string ICallbackEventHandler.GetCallbackResult() {
			object result = GetCallbackResult();
			return result == null ? string.Empty : result.ToString();
		}
		#endregion

		#region scripts
		protected virtual bool HasClientInitialization() { return false; }
		protected virtual bool HasFunctionalityScripts() { return false; }
		protected virtual bool HasHoverScripts() { return false; }
		protected virtual bool HasSelectedScripts() { return false; }
		protected virtual bool HasSpriteCssFile() { return false; }
		protected virtual string GetClientObjectClassName() { return "ASPxClientControl"; }
		protected virtual Type GetLicenseType() { return GetType(); }
		protected string GetClientInstanceName() { return ClientID; }
		protected virtual void RegisterDefaultRenderCssFile() { }
		protected virtual void RegisterIncludeScripts() {
			RegisterIncludeScript(typeof(ASPxWebControl), CoreScriptResourceName);
		}
		protected void RegisterIncludeScript(Type type, string resourceName) {
			Page.ClientScript.RegisterClientScriptResource(type, resourceName);
		}
		protected virtual void RegisterHiddenFields() { }
		protected void RegisterHiddenField(string name, string value) {
			Page.ClientScript.RegisterHiddenField(name, value);
		}
		protected virtual string GetStartupScript() { return string.Empty; }
		// Creates the client object; the callback goes through the page's own callback script.
		protected virtual void GetCreateClientObjectScript(StringBuilder stb, string localVarName, string clientName) {
			stb.AppendLine(string.Format("var {0} = new {1}('{2}');", localVarName, GetClientObjectClassName(), clientName));
			if(IsCallBacksEnabled() && Page != null)
				stb.AppendLine(string.Format("{0}.callBack = function(arg) {{ {1}; }};", localVarName,
					Page.ClientScript.GetCallbackEventReference(this, "arg", "aspxCallback", "'" + clientName + "'", "aspxCallbackError", true)));
		}
		protected override void OnPreRender(EventArgs e) {
			base.OnPreRender(e);
			EnsureChildControls();
			PrepareControlHierarchy();
			if(Page == null) return;
			RegisterDefaultRenderCssFile();
			if(HasFunctionalityScripts() || HasClientInitialization()) RegisterIncludeScripts();
			RegisterHiddenFields();
		}
		protected override void Render(HtmlTextWriter writer) {
			if(Page != null && !DesignMode) {
				string startup = GetStartupScript();
				if(!string.IsNullOrEmpty(startup))
					Page.ClientScript.RegisterStartupScript(typeof(ASPxWebControl), ClientID + "_S", startup, true);
				if(HasClientInitialization()) {
					StringBuilder stb = new StringBuilder("(function() {\n");
					GetCreateClientObjectScript(stb, "dxo", GetClientInstanceName());
					stb.AppendLine("dxo.InlineInitialize();\n})();");
					Page.ClientScript.RegisterStartupScript(typeof(ASPxWebControl), ClientID + "_C", stb.ToString(), true);
				}
			}
			if(HasRootTag()) base.Render(writer);
			else RenderChildren(writer);
		}
		protected override void RenderContents(HtmlTextWriter writer) {
			if(HasContent()) base.RenderContents(writer);
		}
		#endregion
	}

	public abstract class ASPxDataWebControl : ASPxWebControl {
		object dataSource;
		public virtual object DataSource { get { return dataSource; } set { dataSource = value; } }
	}
}
namespace DevExpress.Web.ASPxClasses.Internal {
	using DevExpress.Web.ASPxClasses;
	public abstract class ASPxInternalWebControl : WebControl {
		protected override void CreateChildControls() {
			Controls.Clear();
			CreateControlHierarchy();
		}
		protected virtual void CreateControlHierarchy() { }
		protected virtual bool HasRootTag() { return false; }
		protected override void Render(HtmlTextWriter writer) {
			if(HasRootTag()) base.Render(writer);
			else RenderChildren(writer);
		}
	}
}
