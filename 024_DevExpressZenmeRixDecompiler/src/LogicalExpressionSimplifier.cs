/*
 * Simplifies a logical expression by rewriting its syntax tree in place with a list of rule
 * objects. Simplify wraps the expression in a fake parenthesized root and replaces each leaf
 * operand with a one-letter reference kept in the Mnemonics table, so equal leaves share a letter
 * and reversed leaves become an inversion of it. It then applies rules until a full pass changes
 * nothing, and finally swaps each letter back for a clone of its stored expression. The structural
 * IsEqual and IsReversedTo checks drive the letter sharing and are also internal to rules. The
 * rule list is built from the options on first use.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	partial class LogicalExpressionSimplifier {
		/// <summary>
		/// Filled by RegisterRules on first read of Rules; list order is rule priority, since
		/// ApplyRules stops at the first rule that succeeds.
		/// </summary>
		List<ISimplifyExpressionRule> _Rules;
		List<ISimplifyExpressionRule> Rules {
			get {
				if(_Rules == null)
					RegisterRules();
				return _Rules;
			}
		}
		InstructionProcessor _Processor;
		public LogicalExpressionSimplifier(InstructionProcessor processor, SimplifierOptions options) {
			_Processor = processor;
			_Options = options;
		}
		public InstructionProcessor Processor { get { return _Processor; } }
		SimplifierOptions _Options;
		public SimplifierOptions Options { get { return _Options; } }
		/// <summary>
		/// The parenthesis rule is always first and distributivity always last; with OnlyParens the
		/// five Boolean-algebra rules are left out, so the second Simplify pass runs parentheses
		/// and distributivity, plus absorption if its option is set.
		/// </summary>
		void RegisterRules() {
			_Rules = new List<ISimplifyExpressionRule>();
			_Rules.Add(new SimplifyParenthesRule(this));
			if(Options.EnableAbsorptionRule)
				_Rules.Add(new AbsorptionRule(this));
			if(!Options.OnlyParens) {
				_Rules.Add(new CNFtoDNFRule(this));
				_Rules.Add(new RemoveDuplicatesRule(this));
				_Rules.Add(new ReplaceByConstantRule(this));
				_Rules.Add(new RemoveRedundantInversionRule(this));
				_Rules.Add(new RemoveRedundantConstantRule(this));
			}
			if(Options.EnableDistributivityRule)
				_Rules.Add(new DistributivityRule(this));
		}
		/// <summary>
		/// Non-Expression elements are skipped; returns true as soon as any child expression was
		/// rewritten.
		/// </summary>
		bool ApplyRules(NodeList nodes) {
			foreach(LanguageElement element in nodes) {
				Expression expression = element as Expression;
				if(expression != null && ApplyRules(expression))
					return true;
			}
			return false;
		}
		/// <summary>
		/// Children (Nodes, then DetailNodes) are tried before the rules on scope itself, so the
		/// innermost rewrite happens first; true means the tree changed and the caller must
		/// restart.
		/// </summary>
		bool ApplyRules(Expression scope) {
			if(ApplyRules(scope.Nodes))
				return true;
			if(ApplyRules(scope.DetailNodes))
				return true;
			foreach(ISimplifyExpressionRule rule in Rules) {
				if(rule.Enabled && rule.Apply(scope))
					return true;
			}
			return false;
		}
		internal static void ThrowAboutExclude() {
			throw new Exception("Can't exclude expression");
		}
		internal static void ThrowAboutReplace() {
			throw new Exception("Can't replace");
		}
		/// <summary>
		/// Only the operator type is kept; the operands and parentheses flag are discarded.
		/// </summary>
		internal BinaryOperatorType GetBinaryOperatorType(Expression expression) { 
			BinaryOperatorType operatorType;
			Expression leftOperand, rightOperand;
			bool wrappedInParentheses;
			PrepareBinaryOperator(expression, out operatorType, out leftOperand, out rightOperand, out wrappedInParentheses);
			return operatorType;
		}
		internal BinaryOperatorType GetBinaryOperatorType(Expression expression, out bool wrappedInParentheses) {
			BinaryOperatorType operatorType;
			Expression leftOperand, rightOperand;
			PrepareBinaryOperator(expression, out operatorType, out leftOperand, out rightOperand, out wrappedInParentheses);
			return operatorType;
		}
		/// <summary>
		/// DetailNodes is searched before Nodes, and false is returned if oldElement is a child of
		/// neither; a binary operator also holds LeftSide and RightSide references apart from its
		/// node lists, so those are updated to keep both views in step.
		/// </summary>
		internal bool Replace(LanguageElement parent, Expression oldElement, Expression newElement) {
			bool replaced = false;
			if(parent.DetailNodes.Contains(oldElement)) {
				parent.ReplaceDetailNode(oldElement, newElement);
				replaced = true;
			} else if(parent.Nodes.Contains(oldElement)) {
				parent.ReplaceNode(oldElement, newElement);
				replaced = true;
			}
			if(!replaced)
				return false;
			newElement.SetParent(parent);
			BinaryOperatorExpression binaryOperator = parent as BinaryOperatorExpression;
			if(binaryOperator == null)
				return true;
			if(binaryOperator.LeftSide == oldElement)
				binaryOperator.LeftSide = newElement;
			if(binaryOperator.RightSide == oldElement)
				binaryOperator.RightSide = newElement;
			return true;
		}
		/// <summary>
		/// Two null lists are equal, one null list is not; elements are compared pairwise by
		/// position, and any entry that is not a LanguageElement makes the lists unequal.
		/// </summary>
		bool IsEqual(NodeList src, NodeList dest) { 
			if(src == null && dest == null)
				return true;
			if(src == null || dest == null || src.Count != dest.Count)
				return false;
			for(int i = 0; i < src.Count; i++) {
				LanguageElement srcElement = src[i] as LanguageElement;
				LanguageElement destElement = dest[i] as LanguageElement;
				if(srcElement == null || destElement == null)
					return false;
				if(!IsEqual(srcElement as Expression, destElement as Expression))
					return false;
			}
			return true;
		}
		/// <summary>
		/// Generic fallback after stripping parentheses: element type and Name must match, then
		/// both child lists recursively.
		/// </summary>
		bool IsEqual(LanguageElement src, LanguageElement dest) {
			src = OptimizeHelper.ExtractFromParens(src);
			dest = OptimizeHelper.ExtractFromParens(dest);
			if(src == null || dest == null)
				return false;
			if(src.ElementType != dest.ElementType || src.Name != dest.Name)
				return false;
			if(!IsEqual(src.Nodes, dest.Nodes))
				return false;
			return IsEqual(src.DetailNodes, dest.DetailNodes);
		}
		/// <summary>
		/// Names must match; if both qualifiers are null they are equal, and if only one is null
		/// the Expression overload rejects the null.
		/// </summary>
		bool IsEqual(ReferenceExpressionBase src, ReferenceExpressionBase dest) { 
			if(src == null || dest == null)
				return false;
			if(src.Name != dest.Name)
				return false;
			if(src.Qualifier == null && dest.Qualifier == null)
				return true;
			return IsEqual(src.Qualifier, dest.Qualifier);
		}
		/// <summary>
		/// Name, primitive type and value must all match; two null values count as equal.
		/// </summary>
		bool IsEqual(PrimitiveExpression src, PrimitiveExpression dest) {
			if(src == null || dest == null)
				return false;
			if(src.Name != dest.Name || src.PrimitiveType != dest.PrimitiveType)
				return false;
			if(src.PrimitiveValue == null && dest.PrimitiveValue == null)
				return true;
			if(src.PrimitiveValue == null)
				return false;
			return src.PrimitiveValue.Equals(dest.PrimitiveValue);
		}
		/// <summary>
		/// With the same operator sides are compared in order, so a &amp;&amp; b does not equal b
		/// &amp;&amp; a, because GetSwapped has no pair for logical operators.
		/// </summary>
		bool IsEqual(BinaryOperatorExpression src, BinaryOperatorExpression dest) {
			if(src == null || dest == null)
				return false;
			BinaryOperatorType srcOpType, destOpType;
			Expression srcLeft, srcRight, destLeft, destRight;
			bool srcInParens, destInParens;
			PrepareBinaryOperator(src, out srcOpType, out srcLeft, out srcRight, out srcInParens);
			PrepareBinaryOperator(dest, out destOpType, out destLeft, out destRight, out destInParens);
			if(srcOpType == BinaryOperatorType.None || destOpType == BinaryOperatorType.None)
				return false;
			if(srcOpType == destOpType)
				return IsEqual(srcLeft, destLeft) && IsEqual(srcRight, destRight);
			// Mirrored operators, such as LessThan and GreaterThan, count as equal only with their
			// sides swapped. Note that GetReversed pairs LessThan with GreaterThanOrEqual, not with
			// GreaterThan.
			return srcOpType == GetSwapped(destOpType) && (IsEqual(srcLeft, destRight) && IsEqual(srcRight, destLeft));
		}
		/// <summary>
		/// The reference and primitive checks return true only on a match and otherwise fall
		/// through, so two references with different names still reach the generic LanguageElement
		/// comparison.
		/// </summary>
		internal bool IsEqual(Expression src, Expression dest) {
			src = OptimizeHelper.ExtractFromParens(src) as Expression;
			dest = OptimizeHelper.ExtractFromParens(dest) as Expression;
			if(src == null || dest == null)
				return false;
			if(IsEqual(src as ReferenceExpressionBase, dest as ReferenceExpressionBase))
				return true;
			if(IsEqual(src as PrimitiveExpression, dest as PrimitiveExpression))
				return true;
			if(src is BinaryOperatorExpression && dest is BinaryOperatorExpression)
				return IsEqual((BinaryOperatorExpression)src, (BinaryOperatorExpression)dest);
			return IsEqual((LanguageElement)src, (LanguageElement)dest);
		}
		/// <summary>
		/// True when one side is a LogicalInversion whose first detail equals the other side, for
		/// example !x against x.
		/// </summary>
		bool CheckInversion(Expression src, Expression dest) { 
			LogicalInversion invSrc = src as LogicalInversion;
			LogicalInversion invDest = dest as LogicalInversion;
			if(invSrc == null && invDest == null)
				return false;
			if(invSrc != null && IsEqual(invSrc.FirstDetail as Expression, dest))
				return true;
			if(invDest != null && IsEqual(src, invDest.FirstDetail as Expression))
				return true;
			return false;
		}
		/// <summary>
		/// Negated comparison operator, e.g. a &lt; b becomes a &gt;= b; LogicalOr and LogicalAnd
		/// are paired as the De Morgan operator swap.
		/// </summary>
		internal BinaryOperatorType GetReversed(BinaryOperatorType src) {
			switch(src) { 
				case BinaryOperatorType.LessThanOrEqual: return BinaryOperatorType.GreaterThan;
				case BinaryOperatorType.LessThan: return BinaryOperatorType.GreaterThanOrEqual;
				case BinaryOperatorType.GreaterThanOrEqual: return BinaryOperatorType.LessThan;
				case BinaryOperatorType.GreaterThan: return BinaryOperatorType.LessThanOrEqual;
				case BinaryOperatorType.NotEqual: return BinaryOperatorType.Equal;
				case BinaryOperatorType.Equal: return BinaryOperatorType.NotEqual;
				case BinaryOperatorType.LogicalOr: return BinaryOperatorType.LogicalAnd;
				case BinaryOperatorType.LogicalAnd: return BinaryOperatorType.LogicalOr;
				default: return BinaryOperatorType.None;
			}
		}
		/// <summary>
		/// Operator giving the same result with the operands exchanged, e.g. a &lt; b is b &gt; a;
		/// Equal and NotEqual map to themselves and any other operator yields None.
		/// </summary>
		static BinaryOperatorType GetSwapped(BinaryOperatorType src) {
			switch(src) {
				case BinaryOperatorType.LessThan: return BinaryOperatorType.GreaterThan;
				case BinaryOperatorType.GreaterThan: return BinaryOperatorType.LessThan;
				case BinaryOperatorType.LessThanOrEqual: return BinaryOperatorType.GreaterThanOrEqual;
				case BinaryOperatorType.GreaterThanOrEqual: return BinaryOperatorType.LessThanOrEqual;
				case BinaryOperatorType.Equal: return BinaryOperatorType.Equal;
				case BinaryOperatorType.NotEqual: return BinaryOperatorType.NotEqual;
				default: return BinaryOperatorType.None;
			}
		}
		/// <summary>
		/// GetReversed is checked in both directions.
		/// </summary>
		bool IsReversedTo(BinaryOperatorType srcOpType, BinaryOperatorType destOpType) {
			return GetReversed(srcOpType) == destOpType || srcOpType == GetReversed(destOpType);
		}
		/// <summary>
		/// Applies only to two Boolean literals with different values, true against false.
		/// </summary>
		bool IsReversedTo(PrimitiveExpression src, PrimitiveExpression dest) {
			if(src == null || dest == null)
				return false;
			if(src.PrimitiveType != PrimitiveType.Boolean || dest.PrimitiveType != PrimitiveType.Boolean)
				return false;
			return (bool)src.PrimitiveValue != (bool)dest.PrimitiveValue;
		}
		/// <summary>
		/// Checks literals, then inversions, then comparisons with crossed sides, then same sides.
		/// Example: for a &lt; b against b &lt;= a, GetReversed(LessThanOrEqual) is GreaterThan and
		/// GetSwapped gives LessThan, which matches, and a, b equal the crossed sides, so true. For
		/// a &lt; b against a &gt;= b, the last line matches.
		/// </summary>
		internal bool IsReversedTo(Expression src, Expression dest) {
			src = OptimizeHelper.ExtractFromParens(src) as Expression;
			dest = OptimizeHelper.ExtractFromParens(dest) as Expression;
			if(src == null || dest == null)
				return false;
			if(IsReversedTo(src as PrimitiveExpression, dest as PrimitiveExpression))
				return true;
			if(CheckInversion(src, dest))
				return true;
			BinaryOperatorType srcOpType, destOpType;
			Expression srcLeft, srcRight, destLeft, destRight;
			bool srcInParens, destInParens;
			PrepareBinaryOperator(src, out srcOpType, out srcLeft, out srcRight, out srcInParens);
			PrepareBinaryOperator(dest, out destOpType, out destLeft, out destRight, out destInParens);
			if(srcOpType == BinaryOperatorType.None || destOpType == BinaryOperatorType.None)
				return false;
			if(srcOpType == GetSwapped(GetReversed(destOpType)) && IsEqual(srcLeft, destRight) && IsEqual(srcRight, destLeft))
				return true;
			return IsReversedTo(srcOpType, destOpType) && (IsEqual(srcLeft, destLeft) && IsEqual(srcRight, destRight));
		}
		/// <summary>
		/// Parentheses and logical operations are descended into; any other element is added as a
		/// leaf, in tree order, and its own children are not searched.
		/// </summary>
		void CollectExpressions(NodeList nodes, List<Expression> result) {
			if(nodes == null)
				return;
			foreach(Expression expression in nodes) {
				if(expression is ParenthesizedExpression || expression is LogicalOperation)
					CollectExpressions(expression, result);
				else
					result.Add(expression);
			}
		}
		void CollectExpressions(Expression expression, List<Expression> result) {
			if(expression == null)
				return;
			CollectExpressions(expression.Nodes, result);
			CollectExpressions(expression.DetailNodes, result);
		}
		/// <summary>
		/// Returns the letter after the one at the last key: an empty table gives "a", a last key
		/// of "c" gives "d".
		/// </summary>
		string GetNextMnemonicName() {
			const string Alphabet = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ";
			string lastElementName = Mnemonics.Count > 0 ? Mnemonics.Keys.Last() : string.Empty;
			if(string.IsNullOrEmpty(lastElementName))
				return new string(Alphabet[0], 1);
			int next = Alphabet.IndexOf(lastElementName) + 1;
			return new string(Alphabet[next], 1);
		}
		Dictionary<string, Expression> _Mnemonics;
		/// <summary>
		/// Created on first use and shared by BuildMnemonics and ReplaceMnemonics of one
		/// simplifier; maps a letter to the leaf expression it stands for.
		/// </summary>
		Dictionary<string, Expression> Mnemonics { get { return _Mnemonics ?? (_Mnemonics = new Dictionary<string, Expression>()); } }
		/// <summary>
		/// Reuses an existing letter when the leaf equals its expression, or wraps it in an
		/// inversion when reversed, and registers a new letter only otherwise. Example: x &gt; 5
		/// becomes a, then a later x &lt;= 5 becomes !a.
		/// </summary>
		Expression RegisterMnemonicIfNeed(Expression expression) {
			// !!x is x: a double inversion would be hidden from the rules inside one symbol
			LogicalInversion outer = OptimizeHelper.ExtractFromParens(expression) as LogicalInversion;
			LogicalInversion inner = outer == null ? null : OptimizeHelper.ExtractFromParens(outer.Expression) as LogicalInversion;
			if(inner != null)
				return RegisterMnemonicIfNeed(inner.Expression);
			string newName;
			foreach(var pair in Mnemonics) {
				if(IsEqual(pair.Value, expression))
					return new ElementReferenceExpression(pair.Key);
				if(IsReversedTo(pair.Value, expression))
					return new LogicalInversion(new ElementReferenceExpression(pair.Key));
			}
			newName = GetNextMnemonicName();
			Mnemonics.Add(newName, expression);
			return new ElementReferenceExpression(newName);
		}
		/// <summary>
		/// All leaves are collected before any replacement, so the tree walk is not disturbed by
		/// the rewrites; a leaf that cannot be replaced in its parent throws.
		/// </summary>
		void BuildMnemonics(Expression expression) {
			List<Expression> visitedExpressions = new List<Expression>();
			CollectExpressions(expression, visitedExpressions);
			if(visitedExpressions.Count == 0)
				return;
			Expression newExpression;
			foreach(Expression existsExpr in visitedExpressions) {
				newExpression = RegisterMnemonicIfNeed(existsExpr);
				if(!Replace(existsExpr.Parent, existsExpr, newExpression))
					ThrowAboutReplace();
			}
		}
		/// <summary>
		/// After the rules run, each leaf is a letter reference or an inversion of one; the letter
		/// is read from the inversion's first detail, a clone of its stored expression is put in
		/// its place, and an inversion is re-applied with ReverseConditionUnsimplified.
		/// </summary>
		void ReplaceMnemonics(Expression expression) {
			List<Expression> visitedExpressions = new List<Expression>();
			CollectExpressions(expression, visitedExpressions);
			if(visitedExpressions.Count == 0)
				return;
			bool inversion;
			string name;
			Expression newExpression;
			foreach(Expression existsExpr in visitedExpressions) {
				inversion = existsExpr is LogicalInversion;
				name = inversion ? ((LogicalInversion)existsExpr).FirstDetail.Name : existsExpr.Name;
				if(!Mnemonics.ContainsKey(name))
					throw new Exception(string.Format("Mnemonics doesn't contain '{0}'", name));
				newExpression = Clone(Mnemonics[name], true);
				if(inversion)
					newExpression = OptimizeHelper.ReverseConditionUnsimplified(newExpression);
				if(!Replace(existsExpr.Parent, existsExpr, newExpression))
					ThrowAboutReplace();
			}
		}
		/// <summary>
		/// Without sync a plain Clone is used and null gives null; with sync the processor's
		/// SmartClone is required, and without a processor it throws.
		/// </summary>
		public Expression Clone(Expression expression, bool sync) {
			if(!sync) {
				if(expression == null)
					return null;
				return expression.Clone() as Expression;
			}
			if(_Processor != null)
				return _Processor.SmartClone(expression) as Expression;
			throw new Exception("Clone without processor");
		}
		/// <summary>
		/// Static switch: while false, Simplify returns its input unchanged.
		/// </summary>
		static bool _Enabled = true;
		public static Expression Simplify(Expression expression, InstructionProcessor processor, SimplifierOptions options) {
			if(!_Enabled)
				return expression;
			LogicalExpressionSimplifier simplifier = new LogicalExpressionSimplifier(processor, options);
			LanguageElement oldParent = expression.Parent;
			// The fake root gives the top expression a parent, so rules and Replace can swap it
			// like any other node.
			ParenthesizedExpression newRoot = new ParenthesizedExpression(expression);
			try {
				newRoot.SetFakeFlag(true);
				simplifier.BuildMnemonics(newRoot);
				// Each pass applies at most one rule and then restarts from the top, because a
				// rewrite can change nodes that were already visited; the loop ends only when a
				// full pass changes nothing.
				// The wrapped expression is the root's first child (read again each pass, as a rule
				// may have replaced it).
				while(simplifier.ApplyRules(newRoot.FirstChild as Expression))
					;
				simplifier.ReplaceMnemonics(newRoot);
			} finally {
				// Runs even when simplification throws, so the old parent then receives the root's
				// current child, which may be partly rewritten.
				if(oldParent != null)
					oldParent.ReplaceDetailNode(expression, newRoot.FirstChild);
			}
			return newRoot.FirstChild as Expression;
		}
		/// <summary>
		/// Two passes, each with its own simplifier and mnemonic table: the default rules, then a
		/// parentheses-only pass with distributivity enabled.
		/// </summary>
		public static Expression Simplify(Expression expression, InstructionProcessor processor) {
			Expression result = Simplify(expression, processor, SimplifierOptions.Default);
			return Simplify(result, processor, new SimplifierOptions() { OnlyParens = true, EnableDistributivityRule = true });
		}
	}
}
