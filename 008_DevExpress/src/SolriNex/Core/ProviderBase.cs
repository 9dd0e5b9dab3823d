/*
 * Base for plug-in extensions that answer per-language support queries. The provider name is the
 * extension's _Name, and a single reusable event-args object serves every language check.
 */
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	public abstract class ProviderBase : PlugInExtension, IMultiLanguageExtension {
		protected ProviderBase(IContainer container) : base(container) { }
		protected ProviderBase() { }

		public abstract bool IsLanguageSupported(string languageID);

		#region Protected Methods
		protected virtual void SetProviderName(string name) {
			// The display name follows a rename only while it still equals the old name, e.g. both
			// "Old" and then set to "New" gives both "New", while a custom display name is kept.
			if (_DisplayName == _Name)
				_DisplayName = name;
			_Name = name;
		}
		#endregion	

		private LanguageSupportedEventArgs _LanguageSupportedArgs;
		/// <summary>
		/// The same instance is refilled on each call, so arguments returned by an earlier call
		/// change when the next call is made.
		/// </summary>
		protected LanguageSupportedEventArgs GetLanguageSupportedArgs(string languageID) {
			if (_LanguageSupportedArgs == null) {
				_LanguageSupportedArgs = new LanguageSupportedEventArgs();
			}
			_LanguageSupportedArgs.SetValues(languageID);
			return _LanguageSupportedArgs;
		}

		[Localizable(false)]
		[Description("Name of this provider.")]
		[Category("SolriNex")]
		public string ProviderName {
			get { return _Name; }
			set { SetProviderName(value); }
		}
	}
}
