/*
 * Plug-in provider in the "Achievements" category that collects achievements from handlers of
 * CheckAchievements and answers language support through LanguageSupported, treating a language as
 * supported unless a handler says otherwise.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Achievements {
	public class AchievementProvider : ProviderBase {
		private System.ComponentModel.Container components;

		[Category("Achievement")]
		[Description("Handle this event to search for achievenents.")]
		public event GetAchievementsEventHandler CheckAchievements;

		[Category("CodeIssue")]
		[Description("Handle this optional event if you want to restrict your achievement to one or more programming languages.If you do not handle this event, your achievement provider will be available in all programming languages.")]
		public event LanguageSupportedEventHandler LanguageSupported;

		public AchievementProvider() : this(null) { }

		/// <summary>
		/// Chains to the parameterless base constructor and adds itself only for a non-null
		/// container, so null is accepted here.
		/// </summary>
		public AchievementProvider(IContainer container) {
			if (container != null)
				container.Add(this);
			InitializeComponent();
		}

		protected override void Dispose(bool disposing) {
			if (disposing && (components != null))
				components.Dispose();
			base.Dispose(disposing);
		}

		private void InitializeComponent() {
			components = new System.ComponentModel.Container();
		}

		protected Achievement[] OnGetAchievements() {
			if (CheckAchievements != null) {
				CheckAchievementsEventArgs ea = new CheckAchievementsEventArgs();
				// Every handler fills the same event args; its Achievements are copied into a new
				// array. With no handler the result is an empty array, not null.
				CheckAchievements(ea);
				List<Achievement> achievements = new List<Achievement>(ea.Achievements);
				return achievements.ToArray();
			}
			return new Achievement[] { };
		}

		#region IMultiLanguage Members
		public override bool IsLanguageSupported(string languageID) {
			LanguageSupportedEventArgs ea = GetLanguageSupportedArgs(languageID);
			// Handled starts true, so with no handler, or a handler that leaves it alone, the
			// language counts as supported; a handler sets it to false to refuse.
			ea.Handled = true;
			if (LanguageSupported != null)
				LanguageSupported(ea);
			return ea.Handled;
		}
		#endregion

		#region Public Members
		public Achievement[] GetAchievements() {
			return OnGetAchievements();
		}

		#region Props
		/// <summary>
		/// Matches the key AchievementServices uses to read providers from PlugInExtensions.
		/// </summary>
		protected internal override string ExtensionCategory { get { return "Achievements"; } }
		#endregion
		#endregion
	}
}
