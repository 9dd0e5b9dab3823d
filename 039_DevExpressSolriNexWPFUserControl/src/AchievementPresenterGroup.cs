/*
 * Keeps achievements in registration order and finds neighbours and progress boundaries by that
 * order. GetLastOpened walks from the start and stops at the first one that is not achieved. With
 * IsAchieved values [true, true, false, true] it returns the second item, and GetNearestClosed
 * returns the third.
 */
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.SolriNex.WPFUserControls {
    public class AchievementPresenterGroup {
        public AchievementPresenterGroup(){
            _Achievements = new List<AchievementPresenter>();
        }
        List<AchievementPresenter> _Achievements;

        public void RegisterAchievement(AchievementPresenter ach) {
            // Duplicates are ignored, so each presenter appears at most once and its index is
            // stable.
            if(Contains(ach))
                return;
            _Achievements.Add(ach);
            ach.Group = this;
        }
        public void UnregisterAchievement(AchievementPresenter ach) {
            if(!Contains(ach))
                return;
            _Achievements.Remove(ach);
            ach.Group = null;
        }
        public bool Contains(AchievementPresenter ach) {
            return _Achievements.Contains(ach);
        }
        public AchievementPresenter GetNext(AchievementPresenter ach) {
            int index = _Achievements.IndexOf(ach);
            // Returns null for an unregistered presenter (index -1) and for the last one.
            if(index < 0 || index >= _Achievements.Count - 1)
                return null;
            return _Achievements[index + 1];
        }
        public AchievementPresenter GetPrev(AchievementPresenter ach) {
            int index = _Achievements.IndexOf(ach);
            if(index <= 0)
                return null;
            return _Achievements[index - 1];
        }
        public AchievementPresenter GetLastOpened() {
            AchievementPresenter replacer = null;
            foreach(AchievementPresenter presenter in _Achievements) {
                if(!presenter.IsAchieved)
                    break;
                replacer = presenter;
            }
            return replacer;
        }
        public AchievementPresenter GetNearestClosed() {
            AchievementPresenter last = GetLastOpened();
            // When no leading achievement exists, which includes an empty group, the first item or
            // null is returned. When all are achieved, GetNext on the last one gives null.
            if(last == null)
                return _Achievements.FirstOrDefault();
            return GetNext(last);
        }
        public IEnumerable<AchievementPresenter> Achievements {
            get { return _Achievements; }
        }
    }
}
