/*
 * Service front end that passes achievement queries to one static engine and returns empty arrays
 * when no engine is available. The Engine getter asks the loader engine to demand the
 * "Achievements" service while no engine is set and logs when that fails. The setter accepts a new
 * engine only after the old one has been cleared.
 */
using System;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Common;

namespace DevExpress.ZenmeRix.Achievements {
	public class AchievementServices : Service, IAchievementEngine {
		#region Constants
		private const string ExtensionName = "Achievements";
		#endregion

		private static IAchievementEngine _Engine;

		#region Constructors
		public AchievementServices(){}
		#endregion

		#region Public members
		public Achievement[] GetAchievements(Predicate<Achievement> check) {
			if (Engine == null)
				return new Achievement[] { };
			return Engine.GetAchievements(check);
		}

		public Achievement[] GetAchievements() {
			if (Engine == null)
				return new Achievement[] { };
			return Engine.GetAchievements();
		}

		public Achievement FindAchievement(string name) {
			// string.Compare with ignoreCase false is case-sensitive, so "Coder" and "coder"
			// differ; the first match is returned, or null when there is none.
			Achievement[] achievements = GetAchievements(ach => ach != null && string.Compare(ach.Name, name, false) == 0);
			if (achievements == null || achievements.Length == 0)
				return null;
			return achievements[0];
		}
		#endregion

		protected internal override string Name { get { return ExtensionName; } }

		internal static IAchievementEngine Engine {
			get {
				if (_Engine == null) {
					// The demand is retried on every read while _Engine is null; the getter then
					// returns whatever _Engine holds, which is still null if nothing assigned it.
					DemandResult demandResult = DevExpress.SolriNex.Core.SolriNex.LoaderEngine.DemandService(ExtensionName);
					if ((demandResult & DemandResult.Failed) == DemandResult.Failed)
						LogBase<Log>.SendErrorWithStackTrace("Attempt to demand AchievementServices has failed.");
				}
				return _Engine;
			}
			set {
				// Setting a non-null engine over another non-null one throws; assigning null is
				// always allowed, so a new engine can be set after a reset.
				if ((_Engine != null) && (value != null))
					throw new InvalidOperationException("AchievementServices.Engine is already set.");
				_Engine = value;
			}
		}

		public AchievementProvider[] Providers {
			get {
				PlugInExtension[] extensions = DevExpress.SolriNex.Core.SolriNex.PlugInExtensions[ExtensionName];
				AchievementProvider[] result = ArrayEx.Convert<PlugInExtension, AchievementProvider>(extensions);
				return result;
			}
		}

		public bool IsEnabled {
			// False when no engine can be obtained, without calling into the engine.
			get { return Engine != null && Engine.IsEnabled; }
		}
	}
}
