// Missing own part: the normalization rules that the rule providers name (DevExpress.SolriNex.StructuralParser.cs).
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
	/// <summary>Removes empty statements (;) and empty braced blocks.</summary>
	public class RemoveEmptyStatementNormalizationRule : NormalizationRule {
		/// <summary>
		/// An empty statement always qualifies. A block qualifies only when it has no children at
		/// all, so { } is removed, while { ; } qualifies only once its empty statement is gone.
		/// </summary>
		public override bool Supports(IElement element) {
			if (element is EmptyStatement)
				return true;
			return element is IBlockStatement && element.AllChildren.Count == 0;
		}
		public override IElement Execute(IElement element) {
			// The element is detached from its parent and then returned; no replacement node is
			// produced.
			NormalizationUtils.RemoveChildElement(element);
			return element;
		}
		public override SourceTreeEnumerationMode EnumerationMode {
			get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
		}
	}

	/// <summary>Puts the statements of a nested braced block in the block's place: { a; { b; } } becomes { a; b; }.</summary>
	public class RemoveBlockStatementNormalizationRule : NormalizationRule {
		/// <summary>
		/// Only a block listed among its parent's code children qualifies. A block with no parent,
		/// or one held outside CodeChildren, is left alone.
		/// </summary>
		public override bool Supports(IElement element) {
			return element is IBlockStatement && element.Parent != null && element.Parent.CodeChildren.Contains(element);
		}
		public override IElement Execute(IElement element) {
			IElement parent = element.Parent;
			IElementModifier parentModifier = parent as IElementModifier;
			// When the parent cannot be changed through IElementModifier, the tree is left
			// untouched.
			if (parentModifier == null)
				return element;
			// The position is read before the block is removed, so the statements land where the
			// block stood.
			int index = parent.CodeChildren.IndexOf(element);
			// The block's statements are copied into a list first, because they are then detached
			// and the copy is all that still holds them.
			List<IElement> children = new List<IElement>(element.CodeChildren);
			NormalizationUtils.RemoveChildElements(children);
			NormalizationUtils.RemoveChildElement(element);
			// A rising index keeps their order. For { a; { b; c; } d; } the index is 1 and removal
			// leaves { a; d; }. Then b goes to 1 and c to 2, giving { a; b; c; d; }.
			foreach (IElement child in children)
				parentModifier.InsertChild(index++, child);
			// The removed block is returned, not the parent.
			return element;
		}
		public override SourceTreeEnumerationMode EnumerationMode {
			get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
		}
	}

	/// <summary>Simplifies the expressions that statements hold (redundant parentheses, double negation).</summary>
	public class SimplifyExpressionNormalizationRule : NormalizationRule {
		public override bool Supports(IElement element) {
			// Only an expression directly under a statement is handled, and only when it is
			// parenthesized or a logical inversion.
			return element is IExpression && element.Parent is IStatement && (element is IParenthesizedExpression || NormalizationUtils.IsLogicalInversion((IExpression)element));
		}
		public override IElement Execute(IElement element) {
			IExpression simplified = NormalizationUtils.SimplifyExpression((IExpression)element, Normalizer);
			// A null or unchanged result means there is nothing to do, and the original stays in
			// the tree.
			if (simplified == null || simplified == element)
				return element;
			// ReduceToCommonType gives the node that replaces the original. That node is returned
			// so the caller goes on with what is now in the tree.
			IElement result = NormalizationUtils.ReduceToCommonType(element, simplified);
			NormalizationUtils.ReplaceChildElement(element, result);
			return result;
		}
		public override SourceTreeEnumerationMode EnumerationMode {
			get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
		}
	}

	/// <summary>if (!c) A else B becomes if (c) B else A.</summary>
	public class ReverseIfElseNormalizationRule : NormalizationRule {
		public override bool Supports(IElement element) {
			If ifStatement = element as If;
			// An else branch is required, since without one there is nothing to swap the then part
			// with.
			return ifStatement != null && ifStatement.Else != null && NormalizationUtils.IsLogicalInversion(ifStatement.Condition as Expression);
		}
		public override IElement Execute(IElement element) {
			If ifStatement = (If)element;
			Else elseStatement = ifStatement.Else;
			Expression condition = ifStatement.Condition as Expression;
			// InvertExpression yields the condition without its negation. It is then converted to
			// a language element because the if's condition slot holds an Expression.
			IExpression inverted = NormalizationUtils.InvertExpression(condition, Normalizer);
			Expression newCondition = NormalizationUtils.ConvertToLanguageElement(inverted) as Expression;
			// If conversion fails, the method returns before any change, so the condition and
			// branch order stay as they were.
			if (newCondition == null)
				return element;
			ifStatement.ReplaceNode(condition, newCondition);
			// the else branch is a node of the if, so it stays out of the swap
			NormalizationUtils.RemoveChildElement(elseStatement);
			NormalizationUtils.SwapElementNodes(ifStatement, elseStatement);
			// The else is attached again as a node of the if once the branches are swapped, so if
			// (!c) A else B ends as if (c) B else A.
			ifStatement.AddNode(elseStatement);
			return element;
		}
		public override SourceTreeEnumerationMode EnumerationMode {
			get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
		}
	}

	/// <summary>a op= b becomes a = a op b.</summary>
	public class ExpandAssignmentNormalizationRule : NormalizationRule {
		/// <summary>
		/// Maps each compound assignment to the binary operator it abbreviates. Plain = and any
		/// unlisted operator give None.
		/// </summary>
		static BinaryOperatorType GetBinaryOperator(AssignmentOperatorType type) {
			switch (type) {
				case AssignmentOperatorType.PlusEquals: return BinaryOperatorType.Add;
				case AssignmentOperatorType.MinusEquals: return BinaryOperatorType.Subtract;
				case AssignmentOperatorType.StarEquals: return BinaryOperatorType.Multiply;
				case AssignmentOperatorType.SlashEquals: return BinaryOperatorType.Divide;
				case AssignmentOperatorType.PercentEquals: return BinaryOperatorType.Modulus;
				case AssignmentOperatorType.BitwiseAndEquals: return BinaryOperatorType.BitwiseAnd;
				case AssignmentOperatorType.BitwiseOrEquals: return BinaryOperatorType.BitwiseOr;
				case AssignmentOperatorType.XorEquals: return BinaryOperatorType.ExclusiveOr;
				case AssignmentOperatorType.ShiftLeftEquals: return BinaryOperatorType.ShiftLeft;
				case AssignmentOperatorType.ShiftRightEquals: return BinaryOperatorType.ShiftRight;
			}
			return BinaryOperatorType.None;
		}
		public override bool Supports(IElement element) {
			Assignment assignment = element as Assignment;
			// Because Supports depends on that mapping, x = y is rejected and x += y accepted.
			return assignment != null && GetBinaryOperator(assignment.AssignmentOperator) != BinaryOperatorType.None;
		}
		public override IElement Execute(IElement element) {
			Assignment assignment = (Assignment)element;
			BinaryOperatorType binaryOperator = GetBinaryOperator(assignment.AssignmentOperator);
			// The left side is cloned because it now appears twice: as the target and as the left
			// operand of the new binary expression.
			Expression leftCopy = Normalizer.CloneElement(assignment.LeftSide) as Expression;
			// The original right side is held in a local before the assignment's right side is
			// overwritten.
			Expression right = assignment.RightSide;
			// The binary expression starts with a null right operand. The old right side is
			// attached only after the new expression has taken its place in the assignment.
			BinaryOperatorExpression value = new BinaryOperatorExpression(leftCopy, binaryOperator, null);
			assignment.RightSide = value;
			value.RightSide = right;
			// The new expression takes the old right side's range. For example, x += 2 becomes x =
			// x + 2, with x + 2 carrying the range of 2.
			value.SetRange(right.Range);
			// The operator is switched last, turning PlusEquals into Assign.
			assignment.AssignmentOperator = AssignmentOperatorType.Assign;
			return element;
		}
		public override SourceTreeEnumerationMode EnumerationMode {
			get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
		}
	}

	/// <summary>Orders the member's variables by their first use, so later renaming numbers them the same in every copy.</summary>
	public class SortLocalsNormalizationRule : LocalsNormalizationRule {
		protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
			// Only the cache is reordered; the tree is not touched here.
			variablesCache.SortByUsage();
		}
	}

	/// <summary>Orders the method's parameters by their first use inside the range (the whole method when it is empty).</summary>
	public class SortParametersNormalizationRule : LocalsNormalizationRule {
		readonly SourceRange _Range;
		public SortParametersNormalizationRule() : this(SourceRange.Empty) { }
		public SortParametersNormalizationRule(SourceRange range) { _Range = range; }
		protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
			Method method = element as Method;
			// Non-methods, and methods with fewer than two parameters, have nothing to reorder.
			if (method == null || method.Parameters.Count < 2)
				return;
			variablesCache.SortByUsage(_Range);
			List<Param> sorted = new List<Param>();
			// Parameters of this method come first, in the cache's usage order. Other variables in
			// the cache are skipped.
			foreach (IBaseVariable variable in variablesCache) {
				Param parameter = variable as Param;
				if (parameter != null && method.Parameters.Contains(parameter))
					sorted.Add(parameter);
			}
			// Parameters the cache did not yield follow in declaration order. For example, M(a, b,
			// c) whose body uses c before a becomes M(c, a, b).
			foreach (Param parameter in method.Parameters)
				if (!sorted.Contains(parameter))
					sorted.Add(parameter);
			// The whole list is replaced at once rather than moved one parameter at a time.
			method.RemoveParameters();
			method.AddParameters(sorted);
		}
	}

	/// <summary>Gives the locals (and, for the subclass, the parameters) names by their order and nesting (l0_1, p0_1...).</summary>
	public class RenameLocalsNormalizationRule : LocalsNormalizationRule {
		readonly SourceRange _Range;
		public RenameLocalsNormalizationRule() : this(SourceRange.Empty) { }
		public RenameLocalsNormalizationRule(SourceRange range) { _Range = range; }
		/// <summary>
		/// Parameters are skipped unless a subclass returns true here.
		/// </summary>
		protected virtual bool RenamesParameters { get { return false; } }
		/// <summary>The variable of the original tree that the copy's variable stands for (same name and place).</summary>
		IElement FindOriginal(IBaseVariable variable) {
			// Without a normalization context there is no original tree to match against.
			if (Normalizer.Context == null)
				return null;
			// A match needs the same name and the same first name range, and must be a different
			// object from the variable itself.
			foreach (IBaseVariable original in Normalizer.Context.GetOriginalVariables())
				if (original != variable && original.Name == variable.Name && original.FirstNameRange == variable.FirstNameRange)
					return original;
			return null;
		}
		protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
			ParentsTable names = new ParentsTable(element);
			// The cache is copied to a list first, because the loop renames declarations and
			// references that the cache holds.
			foreach (IBaseVariable variable in NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache)) {
				if (variable is IParameterElement && !RenamesParameters)
					continue;
				// With a non-empty range, locals declared outside it keep their names. Parameters
				// are not limited by the range.
				if (!_Range.IsEmpty && !_Range.Contains(NormalizationUtils.GetLogicalRange(variable).Start) && !(variable is IParameterElement))
					continue;
				string newName = names.AddElement(variable);
				// A null or empty name from the table leaves the variable unrenamed.
				if (string.IsNullOrEmpty(newName))
					continue;
				string oldName = variable.Name;
				if (Normalizer.Context != null) {
					NormalizationElementMapping mapping = Normalizer.Context.GetVariableMapping();
					IElement original = FindOriginal(variable);
					// The original/copy pair is registered only when neither side is mapped yet,
					// so an existing pairing is never overwritten.
					if (original != null && mapping.GetNormalization(original) == null && mapping.GetOriginal(variable) == null)
						Normalizer.Context.RegisterVariable(original, variable);
					// The old name is recorded under the new one whether or not an original was
					// found.
					mapping.AddNormalizationName(newName, oldName);
				}
				// References are copied before renaming, and each gets the new name before the
				// declaration itself does.
				foreach (IElement reference in new List<IElement>(variablesCache.GetReferences(variable)))
					NormalizationUtils.SetName(reference, newName);
				NormalizationUtils.SetName(variable, newName);
			}
		}
	}
	public class RenameLocalsAndParamsNormalizationRule : RenameLocalsNormalizationRule {
		protected override bool RenamesParameters { get { return true; } }
	}

	/// <summary>Removes locals that nothing reads and whose initializer does nothing (no value, a literal or a plain name).</summary>
	public class RemoveUnusedLocalsNormalizationRule : LocalsNormalizationRule {
		static bool HasNoEffect(IExpression expression) {
			// A missing initializer, a literal, or a name with no source counts as having no
			// effect. A call or any other expression keeps the local.
			return expression == null || expression is IPrimitiveExpression || expression is IElementReferenceExpression && ((IElementReferenceExpression)expression).Source == null;
		}
		protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
			// A copy is iterated because declarations are removed from the cache inside the loop.
			foreach (IBaseVariable variable in NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache)) {
				// Parameters and detail declarations are never removed.
				if (variable is IParameterElement || NormalizationUtils.IsDetailDeclaration(variable))
					continue;
				IEnumerator<IElement> references = variablesCache.GetReferences(variable).GetEnumerator();
				IVariableElement local = variable as IVariableElement;
				// A single reference keeps the local, since MoveNext is enough and references are
				// never counted. A variable that is not an IVariableElement is treated as having
				// no initializer.
				if (references.MoveNext() || !HasNoEffect(local == null ? null : local.Expression))
					continue;
				// The cache entry is dropped first, then the declaration is taken out of the tree.
				variablesCache.RemoveDeclaration(variable, true);
				NormalizationUtils.RemoveChildElement(variable);
			}
		}
	}
}
