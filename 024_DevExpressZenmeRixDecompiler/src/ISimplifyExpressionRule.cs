/*
 * Declares the contract for a toggleable rule that rewrites an expression for a
 * LogicalExpressionSimplifier.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	internal interface ISimplifyExpressionRule {
		bool Enabled { get; }
		bool Apply(Expression expression);
		LogicalExpressionSimplifier Simplifier { get; }
	}
}
