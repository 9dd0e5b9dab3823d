/*
 * Precomputes fixed fractions of an integer line height as floats, and Empty, being the default
 * value, holds zero in each fraction.
 */
using System;

namespace DevExpress.SolriNex.Core
{
    public struct LineHeightMetrics
    {
        public static readonly LineHeightMetrics Empty = new LineHeightMetrics();
        public readonly float Half;
        public readonly float Quarter;
        public readonly float ThreeQuarters;
        public readonly float Third;
        public readonly float TwoThirds;
        public LineHeightMetrics(int lineHeight)
        {
            this.Half = ((float)lineHeight) / 2f;
            this.Quarter = ((float)lineHeight) / 4f;
            // Divides first, then scales: a line height of 10 gives 2.5, then 7.5.
            this.ThreeQuarters = (((float)lineHeight) / 4f) * 3f;
            this.Third = ((float)lineHeight) / 3f;
            // A line height of 10 gives about 3.333, then about 6.667.
            this.TwoThirds = (((float)lineHeight) / 3f) * 2f;
        }

    }
}
