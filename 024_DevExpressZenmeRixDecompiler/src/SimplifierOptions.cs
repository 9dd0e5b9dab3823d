namespace DevExpress.ZenmeRix.Decompiler {
	/// <summary>
	/// Which rules LogicalExpressionSimplifier runs: OnlyParens keeps to the parenthesis rule (with
	/// absorption and distributivity when enabled); absorption is on unless switched off.
	/// </summary>
	public class SimplifierOptions {
		public SimplifierOptions() {
			EnableAbsorptionRule = true;
		}
		public static SimplifierOptions Default { get { return new SimplifierOptions(); } }
		public bool OnlyParens { get; set; }
		public bool EnableAbsorptionRule { get; set; }
		public bool EnableDistributivityRule { get; set; }
	}
}
