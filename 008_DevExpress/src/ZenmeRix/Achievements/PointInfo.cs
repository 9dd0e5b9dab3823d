/*
 * Immutable pair of double coordinates, set only by the constructor.
 */
namespace DevExpress.ZenmeRix.Achievements {
	public class PointInfo {
		public PointInfo(double x, double y) {
			this.X = x;
			this.Y = y;
		}
		public double X { get; private set; }
		public double Y { get; private set; }
	}
}
