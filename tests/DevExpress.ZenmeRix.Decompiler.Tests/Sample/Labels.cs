/*
 * Late(40, "abc") returns 44, the total plus the length of "nabc".
 */
namespace DecompilerSample {
	public class Labels {
		public int Late(int total, string n) {
			string label = "n" + n;
			return total + label.Length;
		}
	}
}
