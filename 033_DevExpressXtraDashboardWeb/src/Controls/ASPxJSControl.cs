/*
 * Base for server controls that render a div and start a client-side widget on it through jQuery.
 * The constructor picks a culture, taken from the browser's first language when UseClientCulture
 * is on. GetJSScript later sends that culture to Globalize, calls OnBeforeGetJsScript and
 * serializes the properties that InitProperties fills into JSON. It wraps the widget call with the
 * init flag. The startup script and the callback script both reuse GetJSScript.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
	using System.ComponentModel;
	using System.Globalization;
	using System.Text;
	using System.Web;
	using System.Web.UI;
	using DevExpress.Data.Utils.ServiceModel;
	using DevExpress.Web.ASPxClasses;
	using DevExpress.Web.ASPxClasses.Internal;
	using System.Threading;

	[ToolboxItemAttribute(false)]
	public abstract class ASPxJSControl : ASPxDataWebControl {
		protected internal const string DXTremeScriptsResourcePath = "DevExpress.XtraDashboard.Web.ClientControls.Scripts.";
		protected internal const string GlobalizeScriptResourceName = DXTremeScriptsResourcePath + "globalize.js";
		protected internal const string GlobalizeCulturesScriptResourceName = DXTremeScriptsResourcePath + "globalize.cultures.js";
		protected internal const string DXTremeCoreScriptResourceName = DXTremeScriptsResourcePath + "dxtreme.core.js";
		protected internal const string DXTremeVizScriptResourceName = DXTremeScriptsResourcePath + "dxtreme.viz.js";

		protected abstract string GetJSClassName();
		readonly CultureInfo culture;

		public bool UseClientCulture {
			get { return GetBoolProperty("UseClientCulture", true); }
			set { SetBoolProperty("UseClientCulture", true, value); }
		}

		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected virtual bool ShouldClearClientStateOnUpdate { get { return false; } }

		/// <summary>
		/// The culture is fixed at construction and also set on the current thread, so later
		/// formatting in this request uses it. Any failure, such as an unknown language tag or an
		/// empty language array, is caught and the server culture stays.
		/// </summary>
		protected ASPxJSControl() {
			Thread thread = Thread.CurrentThread;
			culture = thread.CurrentCulture;
			if (UseClientCulture) {
				HttpContext context = HttpContext.Current;
				if (context != null) {
					string[] languages = context.Request.UserLanguages;
					if (languages != null) {
						try {
							culture = new CultureInfo(languages[0]);
							thread.CurrentCulture = culture;
						} catch {
						}
					}
				}
			}
		}

		/// <summary>
		/// Builds the script in a fixed order: culture, init flag set, optional clearing of the old
		/// widget's data and content, widget creation with JSON options, subclass script, then the
		/// flag cleared. OnBeforeGetJsScript runs first so that subclasses can prepare data before
		/// InitProperties reads it. For ClientID c1 and class dxChart the core is
		/// $('#c1').dxChart({...});
		/// </summary>
		protected string GetJSScript() {
			OnBeforeGetJsScript();
			StringBuilder script = new StringBuilder();
			script.Append("Globalize.culture('");
			script.Append(culture.Name);
			script.Append("'); jsDXControlInit = true;");
			if (ShouldClearClientStateOnUpdate) {
				script.Append("$('#");
				script.Append(ClientID);
				script.Append("').data('");
				script.Append(GetJSClassName());
				script.Append("', null);$('#");
				script.Append(ClientID);
				script.Append("').empty();");
			}
			script.Append("$('#");
			script.Append(ClientID);
			script.Append("').");
			script.Append(GetJSClassName());
			script.Append("(" + GetJSPropertiesString() + ")");
			script.Append(";");
			script.Append(OnAfterInitializationScript());
			script.Append("; jsDXControlInit = false;");
			OnAfterGetJsScript();
			return script.ToString();
		}
		/// <summary>
		/// Puts the expression that fetches the existing widget instance in front of the full init
		/// script.
		/// </summary>
		protected string GetCallbackJSScript() {
			return GetClientJSControl() + ";" + GetJSScript();
		}
		protected string GetClientJSControl() {
			return "$('#" + ClientID + "')." + GetJSClassName() + "('instance')";
		}

		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(ASPxJSControl), GlobalizeScriptResourceName);
			RegisterIncludeScript(typeof(ASPxJSControl), GlobalizeCulturesScriptResourceName);
			RegisterIncludeScript(typeof(ASPxJSControl), DXTremeCoreScriptResourceName);
			RegisterIncludeScript(typeof(ASPxJSControl), DXTremeVizScriptResourceName);
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override bool HasFunctionalityScripts() {
			return true;
		}
		/// <summary>
		/// Deferred until the document is ready, so that the div and the registered scripts are
		/// loaded first.
		/// </summary>
		protected override string GetStartupScript() {
			return "$(document).ready(function() {" + GetJSScript() + "});";
		}
		protected virtual void OnBeforeGetJsScript() {
			InitControl();
		}
		protected virtual void OnAfterGetJsScript() {
		}
		protected virtual string OnAfterInitializationScript() {
			return string.Empty;
		}

		/// <summary>
		/// InitProperties fills the bag that HtmlConvertor turns into the JSON options argument.
		/// </summary>
		string GetJSPropertiesString() {
			JSValues properties = new JSValues();
			InitProperties(properties);
			return HtmlConvertor.ToJSON(properties);
		}
		protected virtual void InitProperties(JSValues values) {
		}
		protected virtual void InitControl() {
		}
	}
}
