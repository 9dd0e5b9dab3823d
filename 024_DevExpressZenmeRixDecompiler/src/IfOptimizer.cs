/*
 * Turns conditional jumps in a flat node list into structured if and if/else statements. Optimize
 * walks the list; for each If whose body is one goto or flow break, GetTerminalTargets follows the
 * jump target and the fall-through path, through chained Ifs and an assignment that can be folded
 * into a condition, to find where both paths end, building a ConditionTree as it goes. With
 * exactly two ends, the tree yields one simplified condition, the nodes between the ends become
 * the branches, and CreateIfElseStatements emits them while the loop skips the consumed nodes. Two
 * static placeholder elements are shared across instances and cleared by the constructor.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	class IfOptimizer:Optimizer {
		/// <summary>
		/// Shared placeholder returned for any break target; built on first use from that break's
		/// label and handed out for every later break until the constructor clears it.
		/// </summary>
		private static LanguageElement _FictiveBreak;
		/// <summary>
		/// Shared placeholder returned when a goto's label is not found in the node list; built
		/// from the first such goto's label.
		/// </summary>
		private static LanguageElement _FictiveCorrectGoto;

		/// <summary>
		/// Clearing the static placeholders makes the next lookups build fresh ones from the labels
		/// they meet.
		/// </summary>
		public IfOptimizer(DeclarationCache cache)
			: base(cache) {
			_FictiveBreak = null;
			_FictiveCorrectGoto = null;
		}
		/// <summary>
		/// Only the upper bound is checked, so callers pass a non-negative index; a null collection
		/// or an index past the end gives false.
		/// </summary>
		static bool ElementIsIfStatement(LanguageElementCollection elements, int index) {
			if(elements == null || index >= elements.Count)
				return false;
			If ifStatement =  elements[index] as If;
			return ifStatement != null;
		}
		static bool FirstElementIsIfStatement(LanguageElementCollection elements) {
			return ElementIsIfStatement(elements, 0);
		}
		/// <summary>
		/// Overload with needConvert set, so break and continue bodies are mapped as well.
		/// </summary>
		public static LanguageElement GetIfTarget(If ifStatement, LanguageElementCollection nodes) {
			return GetIfTarget(ifStatement, nodes, true);
		}
		/// <summary>
		/// Resolves where a conditional jump goes; only an If whose body is exactly one node
		/// qualifies. A goto body resolves to its label in nodes, or to the shared CorrectGoto
		/// placeholder when the label is not there. Other flow breaks go through
		/// ConvertTargetIfNeed only when needConvert is true; any other body yields null.
		/// </summary>
		public static LanguageElement GetIfTarget(If ifStatement, LanguageElementCollection nodes, bool needConvert) {
			if(ifStatement == null || nodes == null)
				return null;
			NodeList ifNodes = ifStatement.Nodes;
			if(ifNodes == null || ifNodes.Count != 1)
				return null;
			Goto gotoStatement = ifNodes[0] as Goto;
			if(gotoStatement != null) {
				LanguageElement gotoTarget = OptimizeHelper.GetGotoTarget(gotoStatement, nodes);
				if(gotoTarget != null)
					return gotoTarget;
				return GetFictiveCorrectGoto(gotoStatement);
			}
			if(!needConvert)
				return null;
			FlowBreak flowBreak = ifNodes[0] as FlowBreak;
			if(flowBreak != null)
				return ConvertTargetIfNeed(ifStatement, flowBreak, nodes);
			return null;
		}
		/// <summary>
		/// The label is read only on the call that creates the placeholder; later calls ignore
		/// their argument.
		/// </summary>
		static LanguageElement GetFictiveBreak(AdvancedBreak breakStatement) {
			if(_FictiveBreak == null) {
				_FictiveBreak = new AdvancedBreak(breakStatement.Label);
			}
			return _FictiveBreak;
		}
		/// <summary>
		/// As with the break placeholder, only the first goto's label is used.
		/// </summary>
		static LanguageElement GetFictiveCorrectGoto(Goto gotoStatement) {
			if(_FictiveCorrectGoto == null) {
				_FictiveCorrectGoto = new CorrectGoto();
				((CorrectGoto) _FictiveCorrectGoto).Label = gotoStatement.Label;
			}
			return _FictiveCorrectGoto;
		}
		/// <summary>
		/// A continue becomes a jump to its label only when that label is found in nodes after the
		/// If. A break always maps to the shared placeholder. Anything else, including a continue
		/// whose label is absent or lies before the If, comes back unchanged.
		/// </summary>
		public static LanguageElement ConvertTargetIfNeed(If ifStatement, LanguageElement target, LanguageElementCollection nodes) {
			AdvancedContinue continueStatement = target as AdvancedContinue;
			if(continueStatement != null) {
				LanguageElement labelForContinue = OptimizeHelper.FindLabelByName(continueStatement.Label, nodes);
				if(labelForContinue != null && nodes.IndexOf(ifStatement) < nodes.IndexOf(labelForContinue))
					return labelForContinue;
			}
			AdvancedBreak breakStatement = target as AdvancedBreak;
			if(breakStatement != null) {
				return GetFictiveBreak(breakStatement);
			}
			return target;
		}
		/// <summary>
		/// True only for exception block labels of type EndTry or EndBlock; GetNodesRange stops
		/// before them.
		/// </summary>
		static bool IsBranchEndNode(LanguageElement node) {
			ExceptionBlockLabel label = node as ExceptionBlockLabel;
			if(label != null)
				if(label.ExceptionBlockInfo.Type == ExceptionBlockType.EndTry || label.ExceptionBlockInfo.Type == ExceptionBlockType.EndBlock)
					return true;
			return false;
		}
		/// <summary>
		/// Once a Try label is seen, the flag is cleared and stays cleared for the rest of the
		/// scan. That way the EndTry or EndBlock closing that nested try does not cut the range
		/// short.
		/// </summary>
		static bool UpdateCheckEndNodesFlag(bool checkEndNodes, LanguageElement node) {
			ExceptionBlockLabel label = node as ExceptionBlockLabel;
			if(label != null && label.ExceptionBlockInfo.Type == ExceptionBlockType.Try)
				return false;
			return checkEndNodes;
		}
		/// <summary>
		/// Collects nodes from startIndex through endIndex inclusive, stopping before the first
		/// EndTry or EndBlock label while checkEndNodes holds; that label is left out. Example: [A,
		/// EndTry, B] over 0..2 gives [A], while [A, Try, B, EndTry] over 0..3 gives all four. An
		/// endIndex below startIndex gives an empty collection.
		/// </summary>
		static LanguageElementCollection GetNodesRange(int startIndex, int endIndex, LanguageElementCollection nodes, bool checkEndNodes) {
			LanguageElementCollection result = new LanguageElementCollection();
			for(int i = startIndex; i <= endIndex; i++) {
				LanguageElement node = nodes[i];
				checkEndNodes = UpdateCheckEndNodesFlag(checkEndNodes, node);
				if(checkEndNodes && IsBranchEndNode(node))
					break;
				result.Add(node);
			}
			return result;
		}
		static LanguageElementCollection GetElseNodes(LanguageElement ifStatement, LanguageElement ifTarget, LanguageElementCollection nodes) {
			if(ifStatement == null || ifTarget == null || nodes == null)
				return null;
			int ifStatementIndex = nodes.IndexOf(ifStatement);
			int ifTargetIndex = nodes.IndexOf(ifTarget);
			if(ifStatementIndex < 0 || ifTargetIndex < 0)
				return null;
			int rangeStart = ifStatementIndex + 1;
			// A forward target ends the fall-through path and is included in it; a backward or
			// same-position target lets it run to the end. Example: If at 3 and target at 7 give
			// nodes 4..7; target at 1 gives 4..Count-1.
			int rangeEnd = ifTargetIndex > ifStatementIndex ? ifTargetIndex : nodes.Count - 1;
			LanguageElementCollection elseNodes=GetNodesRange(rangeStart,rangeEnd,nodes,true);
			return elseNodes;
		}
		/// <summary>
		/// Looks at the If that sits right after the outer If's jump target (nextElementIndex is
		/// the target's index plus one). It returns that If's terminal targets only when they agree
		/// with the outer fall-through ends, otherwise null, so the caller falls back to a plain
		/// two-way split.
		/// </summary>
		static LanguageElementCollection FindTerminalElementsInIfBranch(int nextElementIndex, LanguageElementCollection elseTerminals, LanguageElementCollection nodes, out ConditionTree tree, Dictionary<Assignment, ElementReferenceExpression> inlinedElements, bool inlineAllRefs) {
			tree = null;
			if(elseTerminals == null || nextElementIndex < 0 || nextElementIndex >= nodes.Count)
				return null;
			If ifElement = nodes[nextElementIndex] as If;
			if(ifElement == null)
				return null;
			// At least one fall-through end has to lie after the following If; if all lie at or
			// before it, the If is not traced.
			bool controlWithinIfElement = false;
			foreach(LanguageElement element in elseTerminals) {
				if(nextElementIndex < nodes.IndexOf(element)) {
					controlWithinIfElement = true;
					break;
				}
			}
			if(!controlWithinIfElement)
				return null;
			LanguageElementCollection terminalTargets = GetTerminalTargets(nodes[nextElementIndex] as If, nodes, out tree, inlinedElements, inlineAllRefs);
			if(terminalTargets == null)
				return null;
			// The result is checked against the fall-through ends only when there are exactly two
			// and both are in nodes; otherwise it is returned as is.
			if(elseTerminals.Count != 2)
				return terminalTargets;
			int terminal1 = nodes.IndexOf(elseTerminals[0]);
			int terminal2 = nodes.IndexOf(elseTerminals[1]);
			if(terminal1 < 0 || terminal2 < 0)
				return terminalTargets;
			int rangeStart = Math.Min(terminal1, terminal2);
			int rangeEnd = Math.Max(terminal1, terminal2);
			// Targets are checked in order: one shared with the fall-through ends accepts the
			// whole result, while one outside the span between those ends rejects it first.
			// Example: ends at 10 and 20 with targets [15, 10] accept; [25, 10] reject; with no
			// shared target the result is null.
			foreach(LanguageElement element in terminalTargets) {
				int index = nodes.IndexOf(element);
				if(ConditionTree.ContainsTarget(elseTerminals, element))
					return terminalTargets;
				if(index < rangeStart || index > rangeEnd)
					return null;
			}
			return null;
		}
		/// <summary>
		/// Finds the end points of both paths out of a conditional jump and records in tree how the
		/// condition selects each. Returns null only when the jump target cannot be resolved;
		/// Optimize acts only on a result of exactly two elements.
		/// </summary>
		public static LanguageElementCollection GetTerminalTargets(If ifStatement, LanguageElementCollection nodes, out ConditionTree tree, Dictionary<Assignment, ElementReferenceExpression> inlinedElements, bool inlineAllRefs) {
			tree = new ConditionTree(ifStatement);
			LanguageElement ifTarget = GetIfTarget(ifStatement, nodes);
			if(ifTarget == null)
				return null;
			LanguageElementCollection terminalTargets = new LanguageElementCollection();
			LanguageElementCollection elseNodes = GetElseNodes(ifStatement, ifTarget, nodes);
			ConditionTree elseTerminalsTree;
			// The fall-through ends come from the private overload, which follows a leading
			// foldable assignment and chained Ifs on that path.
			LanguageElementCollection elseTerminals = GetTerminalTargets(ifStatement, elseNodes, nodes, out elseTerminalsTree, inlinedElements, inlineAllRefs);
			if(elseTerminals != null)
				terminalTargets.AddRange(elseTerminals);
			if(elseTerminalsTree != null)
				tree.ElseBranchTarget = elseTerminalsTree;
			else {
				int indexOfIfElement = nodes.IndexOf(ifStatement);
				// With no tree for the fall-through path and a backward jump, the node right after
				// the If is the fall-through end; a plain goto there is followed to its label,
				// while ILeaveFlowBreak gotos stay as they are.
				if(nodes.IndexOf(ifTarget) < indexOfIfElement && indexOfIfElement + 1 < nodes.Count) {
					LanguageElement nextElement = ConvertTargetIfNeed(ifStatement, nodes[indexOfIfElement + 1], nodes);
					if(nextElement is Goto && !(nextElement is ILeaveFlowBreak))
						nextElement = OptimizeHelper.GetGotoTarget(nextElement as Goto, nodes);
					tree.ElseBranchTarget = new ConditionTree(nextElement);
					if(nextElement != null && !ConditionTree.ContainsTarget(terminalTargets, nextElement))
						terminalTargets.Add(nextElement);
				}
			}
			int indexOfIfTarget = nodes.IndexOf(ifTarget);
			int nextElementIndex = indexOfIfTarget < 0 ? -1 : indexOfIfTarget + 1;
			ConditionTree ifBranchTree = null;
			LanguageElementCollection ifBranchTargets = null;
			// A chained If after the target is looked for only when the jump goes forward.
			if(indexOfIfTarget > nodes.IndexOf(ifStatement))
				ifBranchTargets = FindTerminalElementsInIfBranch(nextElementIndex, elseTerminals, nodes, out ifBranchTree, inlinedElements, inlineAllRefs);
			if(ifBranchTargets == null || ifBranchTargets.Count == 0) {
				if(!ConditionTree.ContainsTarget(terminalTargets, ifTarget)) {
					// Several fall-through ends are collapsed to the first fall-through node, so
					// the split stays two-way: that node plus the jump target.
					if(elseTerminals != null && elseTerminals.Count > 1 && elseNodes != null && elseNodes.Count > 0) {
						terminalTargets.Clear();
						LanguageElement robustElement = elseNodes[0];
						terminalTargets.Add(robustElement);
						tree.ElseBranchTarget = new ConditionTree(elseNodes[0]);
					}
					terminalTargets.Add(ifTarget);
				}
				tree.IfBranchTarget = new ConditionTree(ifTarget);
			} else {
				// The jump target only leads into the following If, so that If's ends take the
				// target's place in the list and in the fall-through tree.
				foreach(LanguageElement element in ifBranchTargets) {
					if(!ConditionTree.ContainsTarget(terminalTargets, element))
						terminalTargets.Add(element);
				}
				if(elseTerminalsTree != null)
					tree.IfBranchTarget = ifBranchTree;
				if(ConditionTree.ContainsTarget(terminalTargets, ifTarget))
					terminalTargets.Remove(ifTarget);
				elseTerminalsTree.Replace(ifTarget, ifBranchTree);
				// More than two ends cannot form one if/else, so the trees are dropped and the
				// simple split between the first fall-through node and the jump target is
				// returned.
				if(terminalTargets.Count > 2) {
					tree = new ConditionTree(ifStatement);
					tree.ElseBranchTarget = new ConditionTree(elseNodes[0]);
					tree.IfBranchTarget = new ConditionTree(ifTarget);
					terminalTargets.Clear();
					terminalTargets.Add(elseNodes[0]);
					terminalTargets.Add(ifTarget);
					return terminalTargets;
				}
			}
			return terminalTargets;
		}
		/// <summary>
		/// Returns the first reference to declaration found inside the condition. With
		/// inlineAllRefs, any cached reference lying within the condition is accepted first; then
		/// the walk descends through reference qualifiers, both sides of binary operators (left
		/// first) and unary operands. Any other expression kind gives null.
		/// </summary>
		static ElementReferenceExpression FindSameVariableInCondition(object declaration, Expression ifCondition, bool inlineAllRefs) {
			if(declaration == null || ifCondition == null)
				return null;
			if(inlineAllRefs) {
				ExpressionList references = OptimizeHelper.Cache.GetReferences(declaration);
				foreach(ElementReferenceExpression reference in references) {
					if(reference != null && reference.Parent != null && reference.IsParentedBy(ifCondition)) {
						return reference;
					}
				}
			}
			ElementReferenceExpression expression = ifCondition as ElementReferenceExpression;
			if(expression != null) {
				if(declaration == OptimizeHelper.Cache.GetDeclaration(expression))
					return expression;
				expression = FindSameVariableInCondition(declaration, expression.Qualifier, inlineAllRefs);
				if(expression != null)
					return expression;
			}
			BinaryOperatorExpression binaryExpression = ifCondition as BinaryOperatorExpression;
			if(binaryExpression != null) {
				expression = FindSameVariableInCondition(declaration, binaryExpression.LeftSide, inlineAllRefs);
				if(expression != null)
					return expression;
				expression = FindSameVariableInCondition(declaration, binaryExpression.RightSide, inlineAllRefs);
				expression = FindSameVariableInCondition(declaration, binaryExpression.RightSide, inlineAllRefs);
				if(expression != null)
					return expression;
			}
			UnaryOperatorExpression unaryExpression = ifCondition as UnaryOperatorExpression;
			if(unaryExpression != null) {
				expression = FindSameVariableInCondition(declaration, unaryExpression.Expression, inlineAllRefs);
				if(expression != null)
					return expression;
			}
			return null;
		}
		/// <summary>
		/// True when every reference outside the assignment sits within the Condition of an
		/// enclosing If; an empty list passes. One use anywhere else rejects the inlining.
		/// </summary>
		static bool AllRefsUsedOnlyInConditions(ExpressionList refs, LanguageElement assignment) {
			foreach(Expression refElement in refs) {
				if(refElement != null && !refElement.IsParentedBy(assignment)) {
					If ifParent = refElement.GetParent(LanguageElementType.If) as If;
					if(ifParent == null)
						return false;
					if(!refElement.IsParentedBy(ifParent.Condition))
						return false;
				}
			}
			return true;
		}
		/// <summary>
		/// Matches an assignment directly followed by an If whose condition reads the assigned
		/// variable, where every other use of the variable is in an If condition too. On a match
		/// the assignment is recorded with the condition's reference and nextElementIndex becomes 1
		/// so the caller examines the If; otherwise it stays 0. The collection always comes back
		/// unchanged, and elements must be non-empty.
		/// </summary>
		public static LanguageElementCollection InlineAssignmentIfNecessary(LanguageElementCollection elements, Dictionary<Assignment, ElementReferenceExpression> inlinedElements, bool strict, bool inlineAllRefs, out int nextElementIndex) {
			nextElementIndex = 0;
			Assignment assignment = elements[0] as Assignment;
			if(assignment != null && ElementIsIfStatement(elements, 1)) {
				If ifStatement = (If) elements[1];
				ElementReferenceExpression leftSide = assignment.LeftSide as ElementReferenceExpression;
				Expression rightSide = assignment.Expression;
				if(leftSide == null || rightSide == null)
					return elements;
				// In strict mode only a plain reference or a ConditionalTypeCast may move into the
				// condition.
				if(strict && !(rightSide is ElementReferenceExpression || rightSide is ConditionalTypeCast))
					return elements;
				object declaration = OptimizeHelper.Cache.GetDeclaration(leftSide);
				Expression ifCondition = ifStatement.Condition as Expression;
				ElementReferenceExpression refInCondition = FindSameVariableInCondition(declaration, ifCondition, inlineAllRefs);
				if(refInCondition != null) {
					ExpressionList refs = OptimizeHelper.Cache.GetReferences(declaration);
					if(!AllRefsUsedOnlyInConditions(refs, assignment))
						return elements;
					nextElementIndex = 1;
					inlinedElements.Add(assignment, refInCondition);
					return elements;
				}
			}
			return elements;
		}
		/// <summary>
		/// Finds where the fall-through path ends. An empty path counts only when the jump target
		/// is a FlowBreak: then the node right after the If is the end, or, if that node is an If,
		/// its own targets. A non-empty path is followed into a leading If, after skipping a
		/// foldable assignment; otherwise its first node is the single end, unless the jump goes
		/// backward, which yields an empty list.
		/// </summary>
		static LanguageElementCollection GetTerminalTargets(If ifStatement, LanguageElementCollection elements, LanguageElementCollection nodes, out ConditionTree tree, Dictionary<Assignment, ElementReferenceExpression> inlinedElements, bool inlineAllRefs) {
			tree = null;
			LanguageElementCollection terminalTargets = new LanguageElementCollection();
			LanguageElement ifTarget = GetIfTarget(ifStatement, nodes);
			if(elements == null || elements.Count == 0) {
				if(ifTarget is FlowBreak) {
					int ifTargetIndex = nodes.IndexOf(ifStatement) + 1;
					if(ifTargetIndex >= nodes.Count) return terminalTargets;
					LanguageElement target = nodes[ifTargetIndex];
					if(ElementIsIfStatement(nodes, ifTargetIndex))
						return GetTerminalTargets(target as If, nodes, out tree, inlinedElements, inlineAllRefs);
					tree = new ConditionTree(target);
					terminalTargets.Add(target);
				}
				return terminalTargets;
			}
			int ifStatementIndex;
			// ifStatementIndex is 1 after a foldable assignment, so the If following it is
			// examined; otherwise 0.
			elements = InlineAssignmentIfNecessary(elements, inlinedElements, true, inlineAllRefs, out ifStatementIndex);
			if(ElementIsIfStatement(elements, ifStatementIndex))
				return GetTerminalTargets(elements[ifStatementIndex] as If, nodes, out tree, inlinedElements, inlineAllRefs);
			if(nodes.IndexOf(ifTarget) < nodes.IndexOf(ifStatement))
				return terminalTargets;
			LanguageElement singleTarget = elements[0];
			tree = new ConditionTree(singleTarget);
			terminalTargets.Add(singleTarget);
			return terminalTargets;
		}
		/// <summary>
		/// Trailing labels are skipped; a null, empty or label-only branch gives null.
		/// </summary>
		static LanguageElement GetFinalElementInBranch(LanguageElementCollection branch) {
			if(branch == null)
				return null;
			int index = branch.Count - 1;
			while(index >= 0 && branch[index] is Label)
				index--;
			if(index >= 0)
				return branch[index];
			return null;
		}
		/// <summary>
		/// LeaveGoto and CorrectGoto are not returned, so callers never strip them as a trailing
		/// jump.
		/// </summary>
		static Goto GetFinalGotoInBranch(LanguageElementCollection branch) {
			LanguageElement terminalElement = GetFinalElementInBranch(branch);
			if(terminalElement is LeaveGoto || terminalElement is CorrectGoto)
				return null;
			return terminalElement as Goto;
		}
		/// <summary>
		/// Works out where the if branch stops, using the fall-through branch. A trailing goto
		/// other than LeaveGoto gives its label. Without one, targets of nested Ifs and switch
		/// break gotos that lead outside the branch are gathered; exactly one distinct candidate is
		/// the end and is also handed back as endCandidate. A trailing Continue makes the last node
		/// the end; otherwise null.
		/// </summary>
		static LanguageElement GetIfBranchEnd(LanguageElementCollection elseBranch, int ifBranchStartIndex, LanguageElementCollection nodes, out LanguageElement endCandidate) {
			endCandidate = null;
			if(elseBranch == null || elseBranch.Count == 0)
				return null;
			LanguageElement finalElement = GetFinalElementInBranch(elseBranch);
			Goto finalGoto = finalElement is LeaveGoto ? null : finalElement as Goto;
			if(finalGoto == null) {
				LanguageElementCollection endCandidates = new LanguageElementCollection();
				foreach(LanguageElement elseBranchElement in elseBranch) {
					LanguageElement endElement = null;
					If ifCandidate = elseBranchElement as If;
					if(ifCandidate != null)
						endElement = GetIfTarget(ifCandidate, nodes);
					else {
						AdvancedSwitch switchCandidate = elseBranchElement as AdvancedSwitch;
						if(switchCandidate != null && switchCandidate.BreakGoto != null)
							endElement = OptimizeHelper.GetGotoTarget(switchCandidate.BreakGoto, nodes);
					}
					if(elseBranch.IndexOf(endElement) < 0 && nodes.IndexOf(endElement) >= 0 && !endCandidates.Contains(endElement))
						endCandidates.Add(endElement);
				}
				if(endCandidates.Count == 1)
					return endCandidate = endCandidates[0];
				if(finalElement is Continue)
					return nodes[nodes.Count - 1];
				return null;
			}
			return OptimizeHelper.GetGotoTarget(finalGoto, nodes);
		}
		/// <summary>
		/// Builds the if branch from ifBranchStart up to the end from GetIfBranchEnd, inclusive and
		/// cut at exception block ends; with no end found it is just the start node. A start not
		/// found in nodes becomes a one-element branch if it is a flow break node, else an empty
		/// one.
		/// </summary>
		static LanguageElementCollection GetIfNodes(LanguageElement ifBranchStart, LanguageElementCollection elseBranch, LanguageElementCollection nodes, out LanguageElement endCandidate) {
			endCandidate = null;
			LanguageElementCollection result = new LanguageElementCollection();
			if(ifBranchStart == null || elseBranch == null || nodes == null)
				return null;
			int startIndex = nodes.IndexOf(ifBranchStart);
			if(startIndex < 0) {
				if(OptimizeHelper.IsFlowBreakNode(ifBranchStart))
					result.Add(ifBranchStart);
				return result;
			}
			int endIndex = startIndex;
			LanguageElement ifBranchEnd = GetIfBranchEnd(elseBranch, startIndex, nodes, out endCandidate);
			if(ifBranchEnd != null)
				endIndex = nodes.IndexOf(ifBranchEnd);
			result = GetNodesRange(startIndex, endIndex, nodes, true);
			return result;
		}
		/// <summary>
		/// Emits an if, or an if/else, for the two branches; lastElement reports the last original
		/// node consumed, which Optimize uses to skip ahead.
		/// </summary>
		LanguageElementCollection CreateIfElseStatements(Expression condition, LanguageElementCollection ifBranch, LanguageElementCollection elseBranch, LanguageElement ifBranchEnd, LanguageElementCollection nodes, out LanguageElement lastElement) {
			LanguageElementCollection result = new LanguageElementCollection();
			lastElement = null;
			Label branchLabelBegin = ifBranch != null && ifBranch.Count != 0 ? ifBranch[0] as Label : null;
			Label branchLabelEnd = ifBranch != null && ifBranch.Count > 1 ? ifBranch[ifBranch.Count - 1] as Label : null;
			// The if branch's boundary labels join the else branch only while OptimizeTree runs
			// and are removed from both collections afterwards, so they are present during that
			// pass but never emitted in the else body.
			if(elseBranch != null) { 
				if(branchLabelBegin != null)
					elseBranch.Add(branchLabelBegin);
				if(branchLabelEnd != null)
					elseBranch.Add(branchLabelEnd);
			}
			LanguageElementCollection optimizedIfElseNodes = OptimizeHelper.OptimizeTree(elseBranch, Cache);
			if(branchLabelBegin != null) {
				if(elseBranch != null)
					elseBranch.Remove(branchLabelBegin);
				if(optimizedIfElseNodes != null)
					optimizedIfElseNodes.Remove(branchLabelBegin);
			}
			if(branchLabelEnd != null) {
				if(elseBranch != null)
					elseBranch.Remove(branchLabelEnd);
				if(optimizedIfElseNodes != null)
					optimizedIfElseNodes.Remove(branchLabelEnd);
			}
			bool hasElseBranch = false;
			bool reverseCondition = false;
			Goto elseBranchGoto = GetFinalGotoInBranch(elseBranch);
			// Example: else branch [x = 1; goto L] with real if-branch code gives if (condition)
			// {if branch} else {x = 1}. An else branch without a trailing goto, or an if branch of
			// labels only, selects the reversed form.
			if(optimizedIfElseNodes != null && optimizedIfElseNodes.Count != 0) {
				bool ifBranchHasOnlyLabels = OptimizeHelper.OnlyLabelsInTheBranch(ifBranch);
				if(elseBranchGoto != null && !ifBranchHasOnlyLabels) {
					hasElseBranch = true;
				}
				else {
					reverseCondition = true;
					hasElseBranch = !ifBranchHasOnlyLabels;
				}
			}
			LanguageElementCollection resultElse = optimizedIfElseNodes;
			If firstIf = new If();
			if(ifBranch != null && ifBranch.Count != 0) {
				if(reverseCondition) {
					// The reversed form is used when the if branch ends in a flow break, when the
					// else branch's last node sits right before the if branch in nodes, or when
					// the if branch has only labels; it gives if (!condition) {else nodes without
					// their final goto}.
					if(OptimizeHelper.IsFlowBreakNode(ifBranch[ifBranch.Count - 1]) || nodes.IndexOf(optimizedIfElseNodes[optimizedIfElseNodes.Count - 1]) + 1 == nodes.IndexOf(ifBranch[0]) ||
						OptimizeHelper.OnlyLabelsInTheBranch(ifBranch)) {
						firstIf.Condition = OptimizeHelper.ReverseCondition(condition, OptimizeHelper.Processor);
						if(elseBranchGoto != null)
							optimizedIfElseNodes.Remove(elseBranchGoto);
						firstIf.AddNodes(optimizedIfElseNodes);
						lastElement = elseBranch[elseBranch.Count - 1];
						result.Add(firstIf);
						// No else is built when the if branch has no end, holds only labels, or
						// when only labels follow its end in nodes; the if branch nodes are then
						// not placed in an else here.
						if(ifBranchEnd == null || ifBranch == null || ifBranch.Count == 0 || OptimizeHelper.OnlyLabelsInTheBranch(ifBranch))
							return result;
						int ifBranchEndIndex = nodes.IndexOf(ifBranchEnd);
						if(ifBranchEndIndex >= 0 && OptimizeHelper.OnlyLabelsInTheBranch(GetNodesRange(ifBranchEndIndex, nodes.Count - 1, nodes, false)))
							return result;
						resultElse = OptimizeHelper.OptimizeTree(ifBranch, Cache);
						// Otherwise the optimized if branch becomes the else body of the reversed
						// if.
						goto CREATEELSE;
					}
				}
				// Straight form: condition guards the optimized if branch, a trailing goto that is
				// not an ILeaveFlowBreak is removed, and lastElement becomes the if branch's last
				// original node.
				LanguageElementCollection optimizedIfNodes = OptimizeHelper.OptimizeTree(ifBranch, Cache);
				Goto finalGoto = GetFinalGotoInBranch(optimizedIfNodes);
				if(finalGoto != null && !(finalGoto is ILeaveFlowBreak)) optimizedIfNodes.Remove(finalGoto);
				firstIf.Condition = condition;
				firstIf.AddNodes(optimizedIfNodes);
				lastElement = ifBranch[ifBranch.Count - 1];
				result.Add(firstIf);
			}
			// The else body loses its trailing goto too, and an empty body gives no Else.
			// lastElement moves to the body's last node when that lies later in nodes.
			CREATEELSE:
			if(hasElseBranch) {
				elseBranchGoto = GetFinalGotoInBranch(resultElse);
				if(elseBranchGoto != null)
					resultElse.Remove(elseBranchGoto);
				if(resultElse == null || resultElse.Count == 0)
					return result;
				Else lastElse = new Else();
				lastElse.AddNodes(resultElse);
				LanguageElement last = resultElse[resultElse.Count - 1];
				lastElement = nodes.IndexOf(last) > nodes.IndexOf(lastElement) ? last : lastElement;
				result.Add(lastElse);
			}
			return result;
		}
		/// <summary>
		/// Assignments that are themselves branch ends stay as statements, so they are dropped from
		/// the inlining map before it is applied.
		/// </summary>
		public static void PrepareInlineAssignments(Dictionary<Assignment, ElementReferenceExpression> inlinedElements, LanguageElementCollection terminalTargets) {
			if(inlinedElements == null || terminalTargets == null)
				return;
			foreach(LanguageElement element in terminalTargets) {
				Assignment target = element as Assignment;
				if(target != null && inlinedElements.ContainsKey(target)) {
					inlinedElements.Remove(target);
				}
			}
		}
		/// <summary>
		/// Chooses between substituting the assigned value and a parenthesized assignment that
		/// still stores it. With two or fewer references the value is substituted. Otherwise any
		/// other reference that sits in an assignment to a different variable, under a binary
		/// operator that is not a conditional expression, or among a method call's arguments keeps
		/// the assignment: with a later y = x, the condition becomes (x = a) != null.
		/// </summary>
		static bool NeedInlineAsAssignment(ElementReferenceExpression reference) {
			ExpressionList all = OptimizeHelper.Cache.GetAllReferences(reference);
			if(all.Count <= 2)
				return false;
			object declaration = OptimizeHelper.Cache.GetDeclaration(reference);
			bool needInline = false;
			for(int i=0;i<all.Count;i++) {
				if((object) all[i] == (object) reference)
					continue;
				LanguageElement parent = all[i].Parent;
				if(!needInline && parent != null) {
					if(parent is Assignment)
						needInline = (OptimizeHelper.Cache.GetDeclaration(((Assignment) parent).LeftSide) != declaration);
					else if(parent is BinaryOperatorExpression && parent.ElementType != LanguageElementType.ConditionalExpression)
						needInline = true;
					else if(parent is MethodCall)
						needInline = ((MethodCall) parent).Arguments.Contains(all[i]);
					else
						continue;
				}
			}
			return needInline;
		}
		/// <summary>
		/// Rewrites each recorded condition reference in place through its parent, after dropping
		/// assignments that are branch ends.
		/// </summary>
		public static void InlineAssignments(Dictionary<Assignment, ElementReferenceExpression> inlinedElements, LanguageElementCollection terminalTargets) {
			PrepareInlineAssignments(inlinedElements, terminalTargets);
			foreach(KeyValuePair<Assignment, ElementReferenceExpression> inlining in inlinedElements) {
				Expression lExpression = inlining.Key.LeftSide;
				Expression rExpression = inlining.Key.Expression;
				ElementReferenceExpression foundReference = inlining.Value;
				if(NeedInlineAsAssignment(foundReference))
					foundReference.Parent.ReplaceDetailNode(
						foundReference,
						new ParenthesizedExpression(
							new AssignmentExpression(lExpression, "=", rExpression)));
				else
					foundReference.Parent.ReplaceDetailNode(foundReference, rExpression);
			}
		}
		/// <summary>
		/// Builds a new list in one pass. For an If, terminal targets are searched first with all
		/// cached references allowed for inlining, then again without. Anything short of two usable
		/// ends, a condition that cannot be simplified, or two label-only branches keeps the
		/// original If; otherwise the structured statements replace it and the loop jumps past the
		/// last consumed node.
		/// </summary>
		public override LanguageElementCollection Optimize(LanguageElementCollection nodes) {
			LanguageElementCollection result = new LanguageElementCollection();
			for(int i = 0; i < nodes.Count; i++) {
				If ifStatement = nodes[i] as If;
				if(ifStatement == null) {
					// The parent is cleared as the node moves into the new list.
					nodes[i].SetParent(null);
					result.Add(nodes[i]);
					continue;
				}
				ConditionTree tree;
				Dictionary<Assignment, ElementReferenceExpression> inlinedElements = new Dictionary<Assignment, ElementReferenceExpression>();
				LanguageElementCollection terminalTargets = GetTerminalTargets(ifStatement, nodes, out tree, inlinedElements, true);
				if(terminalTargets == null || terminalTargets.Count != 2) {
					// A fresh map keeps assignments found in the failed first attempt from being
					// inlined.
					inlinedElements = new Dictionary<Assignment, ElementReferenceExpression>();
					terminalTargets = GetTerminalTargets(ifStatement, nodes, out tree, inlinedElements, false);
				}
				if(terminalTargets == null || terminalTargets.Count != 2) {
					result.Add(nodes[i]); continue;
				}
				LanguageElement endLabel1 = terminalTargets[0];
				LanguageElement endLabel2 = terminalTargets[1];
				if(endLabel1 == null || endLabel2 == null) {
					result.Add(nodes[i]); 
					continue;
				}
				int index1 = nodes.IndexOf(endLabel1);
				int index2 = nodes.IndexOf(endLabel2);
				bool indexInvalid = index1 < 0 || index2 < 0;
				int endIndex = Math.Max(index1, index2);
				int beginIndex = Math.Min(index1, index2);
				// When an end is missing from nodes, the missing one becomes the if target: index1
				// = -1 and index2 = 5 give endIndex 5 = index2, so elseTarget is endLabel2 and
				// ifTarget endLabel1; index2 = -1 swaps the roles.
				bool endLabelIsLast = endIndex == index2;
				LanguageElementCollection trueBranch = new LanguageElementCollection();
				// Both found: nodes from the earlier end up to just before the later one form the
				// branch passed as elseBranch. Example: ends at 12 and 5 give nodes 5..11,
				// elseTarget nodes[5] and ifTarget nodes[12]. A missing index leaves it empty.
				if(endIndex >= 0 && beginIndex >= 0) {
					trueBranch = GetNodesRange(beginIndex, endIndex - 1, nodes, true);
				}
				LanguageElement elseTarget, ifTarget;
				if(indexInvalid) {
					elseTarget = endLabelIsLast ? endLabel2 : endLabel1;
					ifTarget = endLabelIsLast ? endLabel1 : endLabel2;
				} else {
					elseTarget = nodes[beginIndex];
					ifTarget = nodes[endIndex];
				}
				// The simplified condition comes from the tree given both targets; null leaves the
				// If unchanged.
				Expression newIfCondition = ConditionTree.GetConditionSimplified(tree, ifTarget, elseTarget, OptimizeHelper.Processor);
				if(newIfCondition == null) {
					result.Add(nodes[i]); continue;
				}
				// Inlining rewrites the recorded condition references, so it waits until a
				// condition exists.
				InlineAssignments(inlinedElements, terminalTargets);
				LanguageElement endCandidate;
				LanguageElementCollection ifNodes = GetIfNodes(ifTarget, trueBranch, nodes, out endCandidate);
				if(OptimizeHelper.OnlyLabelsInTheBranch(trueBranch) && OptimizeHelper.OnlyLabelsInTheBranch(ifNodes)) {
					result.Add(nodes[i]); continue;
				}
				LanguageElement lastIfElement;
				LanguageElementCollection ifElse = CreateIfElseStatements(newIfCondition, ifNodes, trueBranch, endCandidate, nodes, out lastIfElement);
				// With no statements the If stays, plus the last consumed node if it is a label,
				// and i is not advanced.
				if(ifElse == null || ifElse.Count == 0) {
					result.Add(ifStatement);
					if(lastIfElement is Label)
						result.Add(lastIfElement);
				} else {
					result.AddRange(ifElse);
					// When both an if and an else were emitted, a label ending the consumed range
					// is added back, since the loop skips past it.
					if(ifElse.Count == 2 && lastIfElement is Label)
						result.Add(lastIfElement);
					int end = nodes.Count - 1;
					if(lastIfElement != null) {
						end = nodes.IndexOf(lastIfElement);
						// A lastIfElement not in nodes is replaced by the node at the later end
						// index, stepped back one unless that node is a label.
						if(end < 0) {
							end = Math.Max(endIndex, beginIndex);
							if(end >= 0 && !(nodes[end] is Label))
								end--;
							lastIfElement = nodes[end];
						}
						ExceptionBlockLabel endTryLabel = lastIfElement as ExceptionBlockLabel;
						// A Try label that was consumed as the last node is copied back, so
						// the try that follows still has its start marker.
						if(endTryLabel != null && endTryLabel.ExceptionBlockInfo.Type == ExceptionBlockType.Try && !result.Contains(lastIfElement))
							result.Add(lastIfElement.Clone());
					}
					// The loop's i++ resumes after end; with no lastIfElement, end is the last
					// index, so the rest of nodes is consumed.
					i = Math.Max(end, i);
				}
			}
			return result;
		}
	}
}
