// Missing own part: whether a list of statements always leaves its block (return, throw, break, continue on every path).
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	public static class FlowBreakAnalysis {
		public static FlowBreakAnalysisResult Detect(IEnumerable statements) {
			// A null list counts as not leaving, just like an empty one.
			if (statements == null)
				return FlowBreakAnalysisResult.NotBreaked;
			FlowBreakAnalysisResult result = FlowBreakAnalysisResult.NotBreaked;
			foreach (object statement in statements) {
				FlowBreakAnalysisResult current = Detect(statement as IElement);
				// The first statement that always leaves decides the whole list, even after one
				// that could not be judged. For x = 1; goto L; return; the goto sets
				// CanNotBeDetermined and the return then gives Breaked.
				if (current == FlowBreakAnalysisResult.Breaked)
					return current;
				if (current == FlowBreakAnalysisResult.CanNotBeDetermined)
					result = current;
			}
			return result;
		}
		static FlowBreakElementType GetBreakType(IElement statement) {
			if (statement is IReturnStatement) return FlowBreakElementType.Return;
			if (statement is IThrowStatement) return FlowBreakElementType.Throw;
			if (statement is IBreakStatement) return FlowBreakElementType.Break;
			if (statement is IContinueStatement) return FlowBreakElementType.Continue;
			// A goto is recognised only as a plain Statement whose name starts with "goto". Its
			// target is not followed, so it is reported as undetermined.
			if (statement != null && statement.ElementType == LanguageElementType.Statement && statement.Name.StartsWith("goto"))
				return FlowBreakElementType.CanNotBeDetermined;
			return FlowBreakElementType.None;
		}
		/// <summary>Breaked when the statement leaves on every path: a jump, an if whose branches both leave, a block or try that leaves.</summary>
		static FlowBreakAnalysisResult Detect(IElement statement) {
			if (statement == null)
				return FlowBreakAnalysisResult.NotBreaked;
			switch (GetBreakType(statement)) {
				case FlowBreakElementType.CanNotBeDetermined:
					return FlowBreakAnalysisResult.CanNotBeDetermined;
				case FlowBreakElementType.None:
					break;
				default:
					return FlowBreakAnalysisResult.Breaked;
			}
			If ifStatement = statement as If;
			if (ifStatement != null) {
				// Without an else the false path falls through, so the if cannot always leave.
				if (ifStatement.Else == null)
					return FlowBreakAnalysisResult.NotBreaked;
				// The then part is the if's own nodes minus the else, which is also stored among
				// them.
				ArrayList thenPart = new ArrayList();
				foreach (object node in ifStatement.Nodes)
					if (node != ifStatement.Else)
						thenPart.Add(node);
				FlowBreakAnalysisResult thenResult = Detect(thenPart);
				FlowBreakAnalysisResult elseResult = Detect(ifStatement.Else.Nodes);
				// Both branches must leave. An undetermined branch makes the whole if
				// undetermined; otherwise the if does not leave.
				if (thenResult == FlowBreakAnalysisResult.Breaked && elseResult == FlowBreakAnalysisResult.Breaked)
					return FlowBreakAnalysisResult.Breaked;
				return thenResult == FlowBreakAnalysisResult.CanNotBeDetermined || elseResult == FlowBreakAnalysisResult.CanNotBeDetermined ? FlowBreakAnalysisResult.CanNotBeDetermined : FlowBreakAnalysisResult.NotBreaked;
			}
			if (statement is IBlockStatement || statement is IFakeStatement || statement is ILockStatement || statement is IUsingStatement || statement is ITryStatement)
				return Detect(((LanguageElement)statement).Nodes);
			return FlowBreakAnalysisResult.NotBreaked;
		}
	}
}
