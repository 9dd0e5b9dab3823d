/*
 * An achievement presenter that also shows a ProgressPercent value through IHasProgress. Its own
 * style key replaces the one set by the base constructor, which runs first.
 */
using System.Windows;
using DevExpress.ZenmeRix.Achievements;

namespace DevExpress.SolriNex.WPFUserControls {
    public class ProgressAchievementPresenter : AchievementPresenter, IHasProgress {        
        public static readonly DependencyProperty ProgressPercentProperty;
        
        public ProgressAchievementPresenter(){
            DefaultStyleKey = typeof(ProgressAchievementPresenter);
        }
        
        public double ProgressPercent {
            get { return (double)GetValue(ProgressPercentProperty); }
            set { SetValue(ProgressPercentProperty, value); }
        }

        static ProgressAchievementPresenter() {
            // Null metadata gives a default of 0.0, and no range is enforced on the value.
            ProgressPercentProperty = DependencyProperty.Register("ProgressPercent", typeof(double), typeof(ProgressAchievementPresenter), null);
        }
    }
}
