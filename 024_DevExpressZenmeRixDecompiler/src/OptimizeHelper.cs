using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	internal static class OptimizeHelper {
		/// <summary>
		/// Bundles the context of one optimization run so that a nested run can push its own and
		/// the outer run's context returns on pop.
		/// </summary>
		internal class CacheStackItem {
			public List<Variable> _Variables;
			public VariableReferences _References;
			public DeclarationCache _Cache;
			public Dictionary<Expression, ITypeInfo> _ElementReferenceTypeInfo;
			public InstructionProcessor _Processor;
			public CacheStackItem(List<Variable> variables, VariableReferences references, DeclarationCache cache, Dictionary<Expression, ITypeInfo> elementRefTypeInfo, InstructionProcessor processor) {
				_Variables = variables;
				_References = references;
				_Cache = cache;
				_ElementReferenceTypeInfo = elementRefTypeInfo;
				_Processor = processor;
			}
		}
		/// <summary>
		/// Created lazily on first access; being static, one stack is shared by every caller in the
		/// process.
		/// </summary>
		static Stack<CacheStackItem> _CacheStack;
		static Stack<CacheStackItem> CacheStack {
			get {
				if(_CacheStack == null) {
					_CacheStack = new Stack<CacheStackItem>();
				}
				return _CacheStack;
			}
		}
		/// <summary>
		/// Top of the stack, or null when no BeginOptimize is active; every public accessor below
		/// relies on this null.
		/// </summary>
		static CacheStackItem CurrentItem {
			get {
				if(CacheStack.Count == 0) return null;
				return CacheStack.Peek();
			}
		}
		/// <summary>
		/// Returns the logical negation rather than the mirrored operator, e.g. a &lt; b becomes a
		/// &gt;= b, not a &gt; b. Any other operator yields None, which
		/// ReverseConditionUnsimplified takes to mean the comparison cannot be flipped.
		/// </summary>
		static RelationalOperator ReverseRelationalOperator(RelationalOperator relationalOperator) {
			switch(relationalOperator) {
				case RelationalOperator.Equality:
					return RelationalOperator.Inequality;
				case RelationalOperator.Inequality:
					return RelationalOperator.Equality;
				case RelationalOperator.LessEqual:
					return RelationalOperator.Greater;
				case RelationalOperator.Less:
					return RelationalOperator.GreaterEqual;
				case RelationalOperator.GreaterEqual:
					return RelationalOperator.Less;
				case RelationalOperator.Greater:
					return RelationalOperator.LessEqual;
			}
			return RelationalOperator.None;
		}
		/// <summary>
		/// De Morgan swap of And and Or; any other operator gives None.
		/// </summary>
		static LogicalOperator ReverseLogicalOperator(LogicalOperator logicalOperator) {
			switch(logicalOperator) {
				case LogicalOperator.And:
					return LogicalOperator.Or;
				case LogicalOperator.Or:
					return LogicalOperator.And;
			}
			return LogicalOperator.None;
		}
		/// <summary>
		/// Strips every nesting level, e.g. ((x)) becomes x.
		/// </summary>
		static Expression RemoveParens(Expression expression) {
			if(expression is ParenthesizedExpression) {
				return RemoveParens(((ParenthesizedExpression)expression).Expression);
			}
			return expression;
		}
		static Expression WrapToParens(Expression expression) {
			if(expression == null) return null;
			return new ParenthesizedExpression(expression);
		}
		/// <summary>
		/// Works on any LanguageElement by descending through FirstChild, and stops at a
		/// parenthesized node with no child instead of returning null.
		/// </summary>
		public static LanguageElement ExtractFromParens(LanguageElement expression) {
			while(expression is ParenthesizedExpression) {
				if(expression.FirstChild == null) break;
				expression = expression.FirstChild;
			}
			return expression;
		}
		static LanguageElementCollection OptimizeLoops(LanguageElementCollection tree, DeclarationCache cache) {
			LoopOptimizer loopOptimizer = new LoopOptimizer(cache);
			return loopOptimizer.Optimize(tree);
		}
		static LanguageElementCollection OptimizeIfs(LanguageElementCollection tree, DeclarationCache cache) {
			IfOptimizer ifOptimizer = new IfOptimizer(cache);
			return ifOptimizer.Optimize(tree);
		}
		static LanguageElementCollection OptimizeSwitchs(LanguageElementCollection tree, DeclarationCache cache) {
			SwitchOptimizer switchOptimizer = new SwitchOptimizer(cache);
			return switchOptimizer.Optimize(tree);
		}
		static LanguageElementCollection OptimizeTryCatch(LanguageElementCollection tree, DeclarationCache cache) {
			TryCatchOptimizer optimizer = new TryCatchOptimizer(cache);
			return optimizer.Optimize(tree);
		}
		/// <summary>
		/// Sets both the text from bool.ToString and the typed value, so the PrimitiveType check in
		/// ReverseConditionUnsimplified recognizes the literal later.
		/// </summary>
		static PrimitiveExpression GetBooleanExpression(bool value) {
			return new PrimitiveExpression(value.ToString()) { PrimitiveType = PrimitiveType.Boolean, PrimitiveValue = value };
		}
		/// <summary>
		/// Builds a leaf for a position that holds no If. It uses the node there if that node is an
		/// expression, or the fallback expression once index reaches the last node or goes past it.
		/// </summary>
		static ConditionTree GetFictiveTree(int index, LanguageElementCollection nodes, Expression expression, InstructionProcessor processor) {
			LanguageElement condition = index >= 0 && index < nodes.Count ? nodes[index] as Expression : null;
			if(condition == null && index >= nodes.Count - 1) {
				condition = expression;
			}
			if(condition == null) return null;
			PrimitiveExpression trueExpression = GetBooleanExpression(true);
			PrimitiveExpression falseExpression = GetBooleanExpression(false);
			// A literal true or false stays a bare leaf. Any other condition must be boolean and
			// is wrapped in an empty If whose branches are the literal true and false leaves, so
			// it behaves like a branch node.
			bool isNotExpression = !ConditionTree.TargetsAreEqual(condition, trueExpression) && !ConditionTree.TargetsAreEqual(condition, falseExpression);
			if(isNotExpression && !processor.IsBooleanExpression(condition as Expression)) return null;
			if(isNotExpression) {
				condition = new If(processor.SmartClone(condition) as Expression, LanguageElementCollection.Empty);
			}
			return new ConditionTree(condition) { IfBranchTarget = isNotExpression ? new ConditionTree(trueExpression) : null, ElseBranchTarget = isNotExpression ? new ConditionTree(falseExpression) : null };
		}
		/// <summary>
		/// Clones the condition so the tree never shares nodes with the original statement.
		/// </summary>
		static ConditionTree CreateConditionTree(If ifStatement, InstructionProcessor processor) {
			If newIf = new If(processor.SmartClone(ifStatement.Condition) as Expression, LanguageElementCollection.Empty);
			return new ConditionTree(newIf);
		}
		/// <summary>
		/// Skips labels, then at an If the taken branch continues after the If's target and the
		/// fall-through continues after the If itself. For [if (a) goto L1; b; L1:] with fallback
		/// e, if GetIfTarget returns L1 (index 2), the true branch is built from index 3, which is
		/// past the end, so it is e's leaf; the false branch is b's leaf.
		/// </summary>
		static ConditionTree BuildShortCircuitTree(int index, LanguageElementCollection nodes, Expression expression, InstructionProcessor processor) {
			while(index >= 0 && index < nodes.Count && nodes[index] is Label) index++;
			If ifStatement = index >= 0 && index < nodes.Count ? nodes[index] as If : null;
			if(ifStatement == null) {
				return GetFictiveTree(index, nodes, expression, processor);
			}
			// A target that cannot be resolved, or that lies outside this collection, ends the
			// reconstruction with null.
			LanguageElement ifTarget = IfOptimizer.GetIfTarget(ifStatement, nodes);
			if(ifTarget == null) return null;
			ConditionTree result = CreateConditionTree(ifStatement, processor);
			int ifTargetIndex = nodes.IndexOf(ifTarget);
			if(ifTargetIndex < 0) return null;
			result.IfBranchTarget = BuildShortCircuitTree(ifTargetIndex + 1, nodes, expression, processor);
			result.ElseBranchTarget = BuildShortCircuitTree(index + 1, nodes, expression, processor);
			return result;
		}
		/// <summary>
		/// Only conditions, ifs, labels and gotos can fold into one expression; any other
		/// statement, or an empty list, rejects the sequence.
		/// </summary>
		static bool NodesIsValid(LanguageElementCollection nodes) {
			if(nodes == null || nodes.Count == 0) return false;
			foreach(LanguageElement element in nodes) {
				if(!(element is Expression) && !(element is If) && !(element is Label) && !(element is Goto)) return false;
			}
			return true;
		}
		/// <summary>
		/// Creates a fresh simplifier per call from the current Processor, which is null outside a
		/// BeginOptimize/EndOptimize pair.
		/// </summary>
		public static bool IsEqual(Expression src, Expression dest) {
			LogicalExpressionSimplifier simplifier = new LogicalExpressionSimplifier(Processor, SimplifierOptions.Default);
			return simplifier.IsEqual(src, dest);
		}
		public static LanguageElement GetGotoTarget(Goto gotoStatement, LanguageElementCollection nodes) {
			int tmpIndex;
			return GetGotoTarget(gotoStatement, nodes, out tmpIndex);
		}
		public static LanguageElement GetGotoTarget(Goto gotoStatement, LanguageElementCollection nodes, out int targetIndex) {
			string labelName = gotoStatement.Label;
			return FindLabelByName(labelName, nodes, out targetIndex);
		}
		public static LanguageElement FindLabelByName(string labelName, LanguageElementCollection nodes) {
			int tmpIndex;
			return FindLabelByName(labelName, nodes, out tmpIndex);
		}
		/// <summary>
		/// The first label with a matching name wins. When none matches, targetIndex stays -1 and
		/// null is returned.
		/// </summary>
		public static LanguageElement FindLabelByName(string labelName, LanguageElementCollection nodes, out int targetIndex) {
			targetIndex = -1;
			for(int i = 0; i < nodes.Count; i++) {
				LanguageElement node = nodes[i];
				if(node.ElementType == LanguageElementType.Label && ((Label)node).Name == labelName) {
					targetIndex = i;
					return node;
				}
			}
			return null;
		}
		/// <summary>
		/// After inversion the simplifier only tidies parentheses and has absorption disabled, so
		/// the result keeps the structure of the inverted input.
		/// </summary>
		public static Expression ReverseCondition(Expression expression, InstructionProcessor processor) {
			expression = ReverseConditionUnsimplified(expression);
			return LogicalExpressionSimplifier.Simplify(expression, processor, new SimplifierOptions() { OnlyParens = true, EnableAbsorptionRule = false });
		}
		/// <summary>
		/// Pushes negation inward: boolean literals flip, !x unwraps to x, comparisons take the
		/// opposite operator, and And/Or apply De Morgan recursively. Anything else, including a
		/// comparison whose operator cannot be reversed, gets a ! prefix. E.g. a &lt; b &amp;&amp;
		/// !c becomes a &gt;= b || c.
		/// </summary>
		public static Expression ReverseConditionUnsimplified(Expression expression) {
			if(expression == null) return null;
			PrimitiveExpression primitiveExpression = expression as PrimitiveExpression;
			if(primitiveExpression != null && primitiveExpression.PrimitiveType == PrimitiveType.Boolean) {
				return GetBooleanExpression(!(bool)primitiveExpression.PrimitiveValue);
			}
			ParenthesizedExpression parenthesized = expression as ParenthesizedExpression;
			if(parenthesized != null) {
				return WrapToParens(ReverseConditionUnsimplified(parenthesized.Expression));
			}
			LogicalInversion logicalInversion = expression as LogicalInversion;
			if(logicalInversion != null) {
				return RemoveParens(logicalInversion.Expression);
			}
			RelationalOperation relationalOperation = expression as RelationalOperation;
			if(relationalOperation != null) {
				var relOp = ReverseRelationalOperator(relationalOperation.RelationalOperator);
				if(relOp != RelationalOperator.None) {
					return new RelationalOperation(relationalOperation.LeftSide, relOp, relationalOperation.RightSide);
				}
			}
			LogicalOperation logicalOperation = expression as LogicalOperation;
			if(logicalOperation != null) {
				LogicalOperator logOp = ReverseLogicalOperator(logicalOperation.LogicalOperator);
				if(logOp != LogicalOperator.None) {
					Expression left = ReverseConditionUnsimplified(logicalOperation.LeftSide);
					Expression right = ReverseConditionUnsimplified(logicalOperation.RightSide);
					// Wraps the result only when the original has a LogicalOperation parent with a
					// different operator, because the swapped operator would otherwise regroup
					// with that parent.
					LogicalOperation parentLogicalOperation = logicalOperation.GetParent(LanguageElementType.LogicalOperation) as LogicalOperation;
					Expression result = new LogicalOperation(left, logOp, right);
					if(parentLogicalOperation != null && parentLogicalOperation.LogicalOperator != logicalOperation.LogicalOperator) {
						return WrapToParens(result);
					}
					return result;
				}
			}
			ConditionalExpression conditionalExpression = expression as ConditionalExpression;
			if(conditionalExpression != null) {
				// Parenthesized first because ! binds tighter than ?:, so !(c ? x : y) keeps its
				// meaning.
				return new LogicalInversion(WrapToParens(expression));
			}
			return new LogicalInversion(expression);
		}
		/// <summary>
		/// Only BooleanAnd and BooleanOr map; any other operator type returns null.
		/// </summary>
		public static Expression CreateLogicalOperation(Expression left, BinaryOperatorType logicalOperator, Expression right) {
			if(logicalOperator == BinaryOperatorType.BooleanAnd) {
				return CreateLogicalOperation(left, LogicalOperator.And, right);
			}
			else if(logicalOperator == BinaryOperatorType.BooleanOr) {
				return CreateLogicalOperation(left, LogicalOperator.Or, right);
			}
			return null;
		}
		/// <summary>
		/// Binary or conditional operands are parenthesized, and so is the whole result, so it can
		/// be embedded in any context without checking precedence.
		/// </summary>
		public static Expression CreateLogicalOperation(Expression left, LogicalOperator logicalOperator, Expression right) {
			if(left is BinaryOperatorExpression || left is ConditionalExpression) {
				left = WrapToParens(left);
			}
			if(right is BinaryOperatorExpression || right is ConditionalExpression) {
				right = WrapToParens(right);
			}
			return WrapToParens(new LogicalOperation(left, logicalOperator, right));
		}
		/// <summary>
		/// Statements after which control never falls through to the next node.
		/// </summary>
		public static bool IsFlowBreakNode(LanguageElement element) {
			return element is Goto || element is Return || element is Throw || element is Break || element is Continue;
		}
		/// <summary>
		/// On an empty branch end is -1, so the loop does not run and the result is true.
		/// </summary>
		public static bool OnlyLabelsInTheBranch(LanguageElementCollection branch) {
			return OnlyLabelsInTheBranch(0, branch.Count - 1, branch);
		}
		public static bool OnlyLabelsInTheBranch(int start, int end, LanguageElementCollection branch) {
			for(int i = start; i <= end; i++) {
				if(!(branch[i] is Label)) return false;
			}
			return true;
		}
		/// <summary>
		/// Scans startindex through endindex inclusive for a goto to this label, either bare or as
		/// the If's first child, and returns the Goto or its enclosing If. Exception-block labels
		/// never match.
		/// </summary>
		public static LanguageElement FindJumpForLabel(Label label, LanguageElementCollection nodes, int startindex, int endindex) {
			if(label is ExceptionBlockLabel) return null;
			for(int i = startindex; i <= endindex; i++) {
				LanguageElement gotoStatement = nodes[i];
				Goto g = gotoStatement as Goto;
				if(g == null) {
					If ifStatement = gotoStatement as If;
					if(ifStatement != null) {
						g = ifStatement.Nodes[0] as Goto;
					}
				}
				if(g != null && g.Label == label.Name) return gotoStatement;
			}
			return null;
		}
		/// <summary>
		/// Copies only the direct children into a new collection; the elements themselves are not
		/// cloned.
		/// </summary>
		public static LanguageElementCollection GetNodes(LanguageElement element) {
			LanguageElementCollection nodes = new LanguageElementCollection();
			for(int i = 0; i < element.NodeCount; i++) {
				nodes.Add(element.Nodes[i] as LanguageElement);
			}
			return nodes;
		}
		/// <summary>
		/// Outside an optimization run there is no processor, so the element is returned as is,
		/// uncloned.
		/// </summary>
		public static LanguageElement SmartClone(LanguageElement element) {
			if(Processor == null) return element;
			return Processor.SmartClone(element);
		}
		/// <summary>
		/// Returns null unless every node is an expression, if, label or goto; otherwise the tree
		/// is folded with literal true and false as its two outcomes.
		/// </summary>
		public static Expression BuildShortCircuitExpression(LanguageElementCollection nodes, Expression expression, InstructionProcessor processor) {
			if(!NodesIsValid(nodes)) return null;
			ConditionTree tree = BuildShortCircuitTree(0, nodes, expression, processor);
			Expression result = ConditionTree.GetConditionSimplified(tree, GetBooleanExpression(true), GetBooleanExpression(false), processor);
			return result;
		}
		/// <summary>
		/// Each pass sees the previous pass's output, so ifs are optimized only after switches,
		/// loops and try/catch blocks have been rebuilt.
		/// </summary>
		public static LanguageElementCollection OptimizeTree(LanguageElementCollection tree, DeclarationCache cache) {
			var result = tree;
			result = OptimizeSwitchs(result, cache);
			result = OptimizeLoops(result, cache);
			result = OptimizeTryCatch(result, cache);
			result = OptimizeIfs(result, cache);
			return result;
		}
		/// <summary>
		/// Must be paired with EndOptimize; nested runs shadow the outer context until they pop.
		/// </summary>
		public static void BeginOptimize(List<Variable> variables, VariableReferences references, DeclarationCache cache, Dictionary<Expression, ITypeInfo> elementRefTypeInfo, InstructionProcessor processor) {
			CacheStackItem cacheItem = new CacheStackItem(variables, references, cache, elementRefTypeInfo, processor);
			CacheStack.Push(cacheItem);
		}
		/// <summary>
		/// Stack&lt;T&gt;.Pop throws InvalidOperationException on an empty stack, so call this only
		/// after a matching BeginOptimize.
		/// </summary>
		public static void EndOptimize() {
			CacheStack.Pop();
		}
		public static List<Variable> Variables {
			get {
				if(CurrentItem == null) return null;
				return CurrentItem._Variables;
			}
		}
		public static VariableReferences References {
			get {
				if(CurrentItem == null) return null;
				return CurrentItem._References;
			}
		}
		public static DeclarationCache Cache {
			get {
				if(CurrentItem == null) return null;
				return CurrentItem._Cache;
			}
		}
		public static Dictionary<Expression, ITypeInfo> ElementReferenceTypeInfo {
			get {
				if(CurrentItem == null) return null;
				return CurrentItem._ElementReferenceTypeInfo;
			}
		}
		public static InstructionProcessor Processor {
			get {
				if(CurrentItem == null) return null;
				return CurrentItem._Processor;
			}
		}
	}
}
