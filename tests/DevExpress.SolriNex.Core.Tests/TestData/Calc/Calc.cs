/*
 * Calls Util.Sum, giving the test's "Util.Sum(a, b)" check its text.
 */
namespace Calc {
	public class Calculator {
		public int Add(int a, int b) { return Util.Sum(a, b); }
	}
}
