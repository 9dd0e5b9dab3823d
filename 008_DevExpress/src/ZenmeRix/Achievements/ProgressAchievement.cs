/*
 * An achievement completed by accumulating steps toward a maximum, with its progress persisted
 * alongside the base achievement data. Step adds to Progress, calls Achieve once the maximum is
 * reached and raises AchievementChanged.
 */
using System;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Achievements
{
    public class ProgressAchievement : Achievement, IHasProgress
    {
        #region Constants

        private const string STR_Progress = "progress";

        #endregion
        #region Constructor

        public ProgressAchievement(string name) : this(name, 1) {}
        public ProgressAchievement(string name, int maximum) : this(name, maximum, 1) {}
        /// <summary>
        /// The shorter constructors default maximum and points to 1, so a single Step completes an
        /// instance built from a name alone.
        /// </summary>
        public ProgressAchievement(string name, int maximum, int points) : base(name, points)
        {
            this.Maximum = maximum;
        }

        #endregion

        public void Step()
        {
            Step(1);
        }
        public void Step(int value)
        {
            // Once achieved, further steps neither change Progress nor raise the event.
            if (this.IsAchieved) return;

            this.Progress += value;
            // Progress is not capped: stepping by 5 from 3 with Maximum 6 leaves Progress at 8.
            if (this.Progress >= this.Maximum)
                this.Achieve();

            EventNexus.OnAchievementChanged(new AchievementChangedEventArgs(this));
        }

        #region Properties

        public int Maximum { get; private set; }
        public int Progress { get; private set; }
        public double ProgressPercent
        {
            get
            {
                // A zero maximum counts as complete and keeps the division below from dividing by
                // zero.
                if (Maximum == 0)
                    return 100;

                // Integer division happens before widening to double, so Progress 1 of Maximum 3
                // gives 33 rather than 33.33, and the result exceeds 100 once Progress passes
                // Maximum.
                return (Progress * 100) / Maximum;
            }
        }
        public string LevelName { get; set; }

        #endregion
        #region Save/Load

        public override void Load(DecoupledStorage storage)
        {
            string section = GetSectionName();
            // Progress is stored in this achievement's own section under the key progress,
            // defaulting to 0; Maximum is not saved and comes from the constructor.
            this.Progress = storage.ReadInt32(section, STR_Progress, 0);

            base.Load(storage);
        }

        public override void Save(DecoupledStorage storage)
        {
            string section = GetSectionName();
            storage.WriteInt32(section, STR_Progress, this.Progress);

            base.Save(storage);
        }

        #endregion
    }
}
