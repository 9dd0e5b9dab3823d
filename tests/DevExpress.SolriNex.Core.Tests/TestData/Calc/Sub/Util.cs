/*
 * Holds the "return a + b;" text the test reads from Util.cs.
 */
namespace Calc {
	static class Util {
		public static int Sum(int a, int b) { return a + b; }
	}
}
