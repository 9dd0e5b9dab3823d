/*
 * Defines an achievement with a name and points (1 by default) whose achieved flag, UTC achieve
 * time and set of platforms it was shared on are saved to storage and loaded back under a section
 * derived from its name. Shared platforms are kept as dictionary keys, saved as a semicolon-joined
 * string and parsed back, with empty and duplicate entries dropped. AchievementGroup lists
 * achievements and keeps each one's Group back-reference in step on register and unregister.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Achievements
{
	public abstract class Achievement 
	{
		#region Constants
		private const string STR_IsAchieved = "isAchieved";
		private const string STR_AchieveTime = "AchieveTime";
		private const string STR_SharedPlatforms = "SharedPlatforms";
		#endregion
		private Dictionary<string, string> _SharedPlatforms = new Dictionary<string,string>();

		public Achievement(string name)
			: this(name, 1) {
		}
		public Achievement(string name, int points) {
			Name = name;
			Points = points;
		}

		private Dictionary<string, string> ParseSharingPlatforms(string platformsStr) {
			Dictionary<string, string> result = new Dictionary<string, string>();
			if (string.IsNullOrEmpty(platformsStr))
				return result;
			// For example "A;;B;A" yields keys A and B, since empty and repeated parts are
			// skipped; a null or empty string yields an empty dictionary.
			string[] sharedPlatforms = platformsStr.Split(new char[] { ';' });
			if (sharedPlatforms == null)
				return result;
			foreach (string platform in sharedPlatforms) {
				if (string.IsNullOrEmpty(platform) || result.ContainsKey(platform))
					continue;
				result.Add(platform, platform);
			}
			return result;
		}

		private string GetSharingPlatformsString() {
			string result = string.Empty;
			foreach (string key in _SharedPlatforms.Keys)
				result += key + ";";
			// Keys A and B build "A;B;" and the trim gives "A;B"; the order follows dictionary
			// enumeration.
			result = result.TrimEnd(new char[] { ';' });
			return result;
		}

		protected string GetSectionName() {
			// The section depends only on Name, so two achievements with the same name read and
			// write the same stored values.
			return string.Format("{0}AchievementSection", Name);
		}

		public virtual void Load(DecoupledStorage storage) {
			string sectionName = GetSectionName();
			// Missing entries load as not achieved, DateTime.MinValue and no shared platforms.
			IsAchieved = storage.ReadBoolean(sectionName, STR_IsAchieved, false);
			AchieveTime = storage.ReadDateTime(sectionName, STR_AchieveTime, DateTime.MinValue);
			string socialPlatforms = storage.ReadString(sectionName, STR_SharedPlatforms, string.Empty);
			_SharedPlatforms = ParseSharingPlatforms(socialPlatforms);
		}

		public virtual void Save(DecoupledStorage storage) {
			string sectionName = GetSectionName();
			storage.WriteBoolean(sectionName, STR_IsAchieved, IsAchieved);
			storage.WriteDateTime(sectionName, STR_AchieveTime, AchieveTime);
			string socialPlatforms = GetSharingPlatformsString();
			storage.WriteString(sectionName, STR_SharedPlatforms, socialPlatforms);
		}

		#region Public members
		public AchievementGroup Group { get; set; }
		public string Name { get; private set; }
		public Bitmap Image { get; set; }
		public string Category { get; set; }
		public string Message { get; set; }
		public string ShareText { get; set; }
		public string Hint { get; set; }
		public int Points { get; set; }
		public DateTime AchieveTime { get; private set; }
		public bool IsAchieved { get; private set; } 

		public void Achieve() {
			IsAchieved = true;
			// Calling Achieve again overwrites AchieveTime with the current UTC time.
			AchieveTime = DateTime.UtcNow;
		}

		public bool WasSharedOn(string sharingProviderName) {
			return _SharedPlatforms.ContainsKey(sharingProviderName);
		}

		public void RegisterSharing(string sharingProviderName) {
			// Repeated names are ignored, so Add never meets a duplicate key.
			if(WasSharedOn(sharingProviderName))
				return;
			_SharedPlatforms.Add(sharingProviderName, sharingProviderName);
		}
		#endregion
		public override string ToString() {
			return Name;
		}
	}

	public class AchievementGroup {
		private List<Achievement> _Achievements = new List<Achievement>();

		public AchievementGroup() {
		}

		public void RegisterAchievement(Achievement ach) {
			// Adds without checking for duplicates and overwrites Group, whether or not the
			// achievement is listed in another group.
			_Achievements.Add(ach);
			ach.Group = this;
		}

		public void UnregisterAchievement(Achievement ach) {
			_Achievements.Remove(ach);
			// Group is cleared even when the achievement was not in this group's list.
			ach.Group = null;
		}

		public IEnumerable<Achievement> Achievements {
			get { return _Achievements; }
		}
	}
}
