/*
 * Finds loops in a flat list of labels, gotos, ifs and statements and rebuilds them as while, do,
 * for and while(true) elements. Optimize scans the list from left to right and tries each node by
 * its kind. A plain Goto is tried as the jump that enters a while or for loop whose condition sits
 * at the goto's target. An If whose first child is a goto is tried as a deferred candidate, and
 * its replacement waits until the scan reaches the loop's start. A Label is tried as the head of a
 * while(true) loop closed by a backward goto, or of a do loop closed by a conditional jump. For
 * each loop found, body jumps become continue and break statements, the body is passed through
 * OptimizeHelper.OptimizeTree, and the node range is replaced.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Common;

namespace DevExpress.ZenmeRix.Decompiler {
	internal class LoopOptimizer : Optimizer {
		/// <summary>
		/// Set only by ExpandLoopBodyRangeIfNeed, when a nested conditional jump moved the loop
		/// entry further back. While it is set, IsLoop treats the first scanned element as a branch
		/// target, takes the body start from the smaller target index, and calls
		/// CorrectExpandedBody.
		/// </summary>
		private bool _InitalIndexWasExpanded = false;
		/// <summary>
		/// Maps the label at the expanded entry to the label at the entry found first;
		/// CorrectExpandedBody puts a goto to the value in front of the key. Dictionary.Add throws
		/// on a repeated key, so both process methods clear the map before each candidate.
		/// </summary>
		private Dictionary<Label, Label> _ExpandingRange = new Dictionary<Label, Label>();

		public LoopOptimizer(DeclarationCache cache): base(cache) {}

		/// <summary>
		/// Returns the goto that a body element stands for: the element itself, or the first child
		/// of an If (the form 'if (c) goto L'). With ignoreLeaveFlowBreak set, an element that
		/// implements ILeaveFlowBreak is not returned directly; every caller in this class passes
		/// false.
		/// </summary>
		private Goto GetPossibleLoopFlowBreak(bool ignoreLeaveFlowBreak, LanguageElement element) {
			Goto gotoStatement = !ignoreLeaveFlowBreak ? element as Goto : element is ILeaveFlowBreak ? null : element as Goto;
			if(gotoStatement != null)
				return gotoStatement;
			If ifStatement = element as If;
			if(ifStatement == null || ifStatement.NodeCount == 0)
				return null;
			return ifStatement.Nodes[0] as Goto;
		}
		/// <summary>
		/// Finds gotos in the loop body that jump to the element right after the loop; these become
		/// breaks. firstElementAfterIndex indexes nodes, not body, and an index out of range gives
		/// an empty list.
		/// </summary>
		private List<LanguageElement> FindBreakStatements(LanguageElementCollection body, LanguageElementCollection nodes, int firstElementAfterIndex) {
			List<LanguageElement> result = new List<LanguageElement>();
			if(firstElementAfterIndex < 0 || firstElementAfterIndex >= nodes.Count)
				return result;
			LanguageElement firstElementAfterLoop = nodes[firstElementAfterIndex];
			int currentFirstElementIndex = firstElementAfterIndex;
			// When a goto follows the loop, a break really lands on that goto's target, so the
			// target and its index are used instead.
			if(firstElementAfterLoop is Goto) {
				firstElementAfterLoop = OptimizeHelper.GetGotoTarget((Goto)firstElementAfterLoop, nodes);
				currentFirstElementIndex = nodes.IndexOf(firstElementAfterLoop);
			}
			for(int bodyIndex = 0; bodyIndex < body.Count; bodyIndex++) {
				Goto breakStatement = GetPossibleLoopFlowBreak(false, body[bodyIndex]);
				if(breakStatement == null)
					continue;
				LanguageElement breakTarget = OptimizeHelper.GetGotoTarget(breakStatement, nodes);
				if(breakTarget == null)
					continue;
				int breakTargetIndex = nodes.IndexOf(breakTarget);
				// A jump to an element before the loop's end stays inside the loop or goes back
				// before it, so it is not a break. A target missing from nodes has index -1 and is
				// also skipped here.
				if(breakTarget != firstElementAfterLoop && breakTargetIndex < firstElementAfterIndex)
					continue;
				// Only a jump to exactly the computed landing element, at its expected index,
				// counts as a break.
				if(firstElementAfterLoop == breakTarget && breakTargetIndex == currentFirstElementIndex)
					result.Add(breakStatement);
				else {
					// Any other forward jump past the loop is swapped for a CorrectGoto that keeps
					// the same label. It is replaced in nodes when it sits at top level, and
					// otherwise in its parent If.
					CorrectGoto replace = new CorrectGoto();
					replace.Label = breakStatement.Label;
					if(breakStatement.Parent == null)
						nodes.Replace(breakStatement, replace);
					else
						breakStatement.Parent.ReplaceNode(breakStatement, replace);
				}
			}
			return result;
		}
		/// <summary>
		/// Finds gotos that jump to the end of the current iteration; these become continues. The
		/// accepted target depends on iteratorStatement. With none (while and do loops), the target
		/// must be the body's last element. With one inside the body, the target label must sit
		/// right before it. With one outside the body, as with a for loop's initializer, every
		/// element from the target to the end must be a Label.
		/// </summary>
		private List<LanguageElement> FindContinueStatements(LanguageElementCollection loopBody, LanguageElement iteratorStatement) {
			List<LanguageElement> result = new List<LanguageElement>();
			if(loopBody == null)
				return result;
			for(int bodyIndex = 0; bodyIndex < loopBody.Count; bodyIndex++) {
				Goto lastGotoInLoop = GetPossibleLoopFlowBreak(false, loopBody[bodyIndex]);
				if(lastGotoInLoop == null)
					continue;
				Label target = OptimizeHelper.GetGotoTarget(lastGotoInLoop, loopBody) as Label;
				if(target == null)
					continue;
				int targetIndex = loopBody.IndexOf(target);
				if(targetIndex < 0)
					continue;
				// Example: the body [Lstart, a, if(x) goto Lc, b, Lc] has Count 5 and Lc at index
				// 4, so this goto is a continue. A goto to a label at index 2 would not be.
				if(iteratorStatement == null) {
					if(targetIndex != loopBody.Count - 1) 
						continue;
				}
				else {
					if(loopBody.IndexOf(iteratorStatement) >= 0) {
						if(targetIndex >= loopBody.Count - 1)
							continue;
						if(loopBody[targetIndex + 1] != iteratorStatement)
							continue;
					}
					else {
						bool skip = false;
						for(int i = targetIndex; i < loopBody.Count; i++) {
							if(!(loopBody[i] is Label)) {
								skip = true;
								break;
							}
						}
						if(skip)
							continue;
					}
				}
				result.Add(lastGotoInLoop);
			}
			return result;
		}
		/// <summary>
		/// Each goto found is replaced with a continue that keeps its label. A goto at top level of
		/// the body is replaced in place, as LeaveContinue when it implements ILeaveFlowBreak.
		/// Otherwise the goto was the first child of an If, and that child is replaced with
		/// AdvancedContinue.
		/// </summary>
		private void InsertContinueStatements(LanguageElementCollection forBody, List<LanguageElement> continueStatements) {
			for(int i = 0; i < continueStatements.Count; i++) {
				LanguageElement current = continueStatements[i];
				int currentIndex = forBody.IndexOf(current);
				if(currentIndex >= 0 && currentIndex < forBody.Count)
					forBody.Replace(current, current is ILeaveFlowBreak ? (Statement)new LeaveContinue(((Goto)current).Label) : new AdvancedContinue(((Goto)current).Label));
				else {
					LanguageElement parentCurrent = current.Parent;
					if((parentCurrent.Nodes != null) && parentCurrent.Nodes.Count > 0)
						parentCurrent.ReplaceNode(parentCurrent.Nodes[0] as LanguageElement, new AdvancedContinue(((Goto)current).Label));
				}
			}
		}
		/// <summary>
		/// Same replacement as InsertContinueStatements, but always with AdvancedBreak; null
		/// entries are skipped.
		/// </summary>
		private void InsertBreakStatements(LanguageElementCollection body, List<LanguageElement> breakStatements) {
			for(int i = 0; i < breakStatements.Count; i++) {
				LanguageElement current = breakStatements[i];
				if(current == null)
					continue;
				int currentIndex = body.IndexOf(current);
				if(currentIndex >= 0 && currentIndex < body.Count)
					body.Replace(current, new AdvancedBreak(((Goto)current).Label));
				else {
					LanguageElement parentCurrent = current.Parent;
					if((parentCurrent.Nodes != null) && parentCurrent.Nodes.Count > 0)
						parentCurrent.ReplaceNode(parentCurrent.Nodes[0] as LanguageElement, new AdvancedBreak(((Goto)current).Label));
				}
			}
		}
		/// <summary>
		/// Both jump lists are collected before either Insert method runs, so neither search sees
		/// the new statements placed by the other. The body is then passed through
		/// OptimizeHelper.OptimizeTree, and the result becomes the loop's children.
		/// </summary>
		private void AddBody(LanguageElement loop, LanguageElementCollection body, LanguageElement iterator, LanguageElementCollection nodes, int elementAfterLoopIndex) {
			List<LanguageElement> continueStatements = FindContinueStatements(body, iterator);
			List<LanguageElement> breakStatements = FindBreakStatements(body, nodes, elementAfterLoopIndex);
			InsertContinueStatements(body, continueStatements);
			InsertBreakStatements(body, breakStatements);
			body = OptimizeHelper.OptimizeTree(body, _Cache);
			loop.AddNodes(body);
		}
		/// <summary>
		/// Returns the largest index in nodes of an If in the condition tree, counting only If
		/// nodes whose two branch targets are both set; a leaf or a null tree gives -1. Example: a
		/// root If at 5 whose else branch is an If at 7 with two leaves, and whose if branch is a
		/// leaf, gives max(5, 7, -1) = 7.
		/// </summary>
		private int GetLastIfIndexInCondition(ConditionTree tree, LanguageElementCollection nodes) {
			if(tree == null)
				return -1;
			If ifStatement = tree.Element as If;
			int firstIfIndex = -1;
			if(ifStatement != null && tree.ElseBranchTarget != null && tree.IfBranchTarget != null)
				firstIfIndex = nodes.IndexOf(ifStatement);
			else
				return -1;
			firstIfIndex = Math.Max(firstIfIndex, GetLastIfIndexInCondition(tree.ElseBranchTarget, nodes));
			firstIfIndex = Math.Max(firstIfIndex, GetLastIfIndexInCondition(tree.IfBranchTarget, nodes));
			return firstIfIndex;
		}
		/// <summary>
		/// Checks that the condition starting at loopConditionStart has exactly two terminal
		/// targets, and that the loop reaches one of them no later than gotoIndex. That condition
		/// is an If, or a Block whose assignments are inlined into an If. On success it fills in
		/// the simplified condition, the body and lastElement. isConditionalLoop is true for loops
		/// entered by a jump to their condition, and false for do loops.
		/// </summary>
		private bool IsLoop(LanguageElement loopConditionStart, LanguageElement firstLoopElement, int gotoIndex, LanguageElementCollection nodes, bool isConditionalLoop, ref Expression condition, out LanguageElementCollection body, out LanguageElement lastElement) {
			body = null;
			lastElement = null;
			if(loopConditionStart == null)
				return false;
			ConditionTree rightTree = null;
			Dictionary<Assignment, ElementReferenceExpression> additionalElements = new Dictionary<Assignment, ElementReferenceExpression>();
			LanguageElementCollection targets = null;
			if(loopConditionStart.ElementType == LanguageElementType.If) {
				targets = IfOptimizer.GetTerminalTargets((If)loopConditionStart, nodes, out rightTree, additionalElements, false);
				condition = ((If)loopConditionStart).Condition as Expression;
			}
			else if(loopConditionStart.ElementType == LanguageElementType.Block) {
				// The tail of nodes from the block onward is copied so that assignments can be
				// inlined; newRightTreeSearchStart gives the position of the If in that copy.
				int newRightTreeSearchStart = 0;
				LanguageElementCollection part = new LanguageElementCollection();
				for(int i = nodes.IndexOf(loopConditionStart); i < nodes.Count; i++)
					part.Add(nodes[i]);
				part = IfOptimizer.InlineAssignmentIfNecessary(part, additionalElements, false, false, out newRightTreeSearchStart);
				if(part[newRightTreeSearchStart].ElementType == LanguageElementType.If) {
					targets = IfOptimizer.GetTerminalTargets((If)part[newRightTreeSearchStart], nodes, out rightTree, additionalElements, false);
					condition = ((If)part[newRightTreeSearchStart]).Condition as Expression;
				}
			}
			if(rightTree == null || targets == null || targets.Count != 2)
				return false;
			int rightFirstElementIndex = nodes.IndexOf(firstLoopElement);
			int endIndex = isConditionalLoop ? nodes.IndexOf(loopConditionStart) : rightFirstElementIndex;
			bool someOfTargetsIsNotIndexed = false;
			int leftTargetIndex = 0;
			int rightTargetIndex = 0;
			int leftTargetNormalizedIndex = 0;
			int rightTargetNormalizedIndex = 0;
			bool handleAllElements = false;
			bool copyRight = false;
			for(int i = rightFirstElementIndex; i <= endIndex; i++) {
				LanguageElement currentElement = nodes[i];
				if(_InitalIndexWasExpanded || currentElement == null || targets.Contains(currentElement)) {
					handleAllElements = true;
					leftTargetIndex = nodes.IndexOf(targets[0]);
					rightTargetIndex = nodes.IndexOf(targets[1]);
					someOfTargetsIsNotIndexed = leftTargetIndex < 0 || rightTargetIndex < 0;
					if(currentElement == null) {
						if(someOfTargetsIsNotIndexed)
							return false;
					}
					// After an expansion, or when the element is null, the body start is the
					// smaller of the two target indexes rather than the scanned element.
					leftTargetNormalizedIndex = currentElement != null && !_InitalIndexWasExpanded ? nodes.IndexOf(currentElement) : Math.Min(leftTargetIndex, rightTargetIndex);
					int rightTargetNormalizedEndIndex = gotoIndex;
					if(leftTargetNormalizedIndex <= rightTargetNormalizedEndIndex)
						break;
					else
						return false;
				}
				else
					copyRight = isConditionalLoop;
			}
			if(!handleAllElements)
				return false;
			int leftIfStatementIndex = GetLastIfIndexInCondition(rightTree, nodes);
			// The other branch starts at the larger target index, or just after the condition's
			// last If when a target is not in nodes.
			int rightStartIndex = someOfTargetsIsNotIndexed ? leftIfStatementIndex + 1 : Math.Max(leftTargetIndex, rightTargetIndex);
			LanguageElement leftExpression = nodes[leftTargetNormalizedIndex];
			LanguageElement rightExpression = IfOptimizer.ConvertTargetIfNeed(null, nodes[rightStartIndex], nodes);
			IfOptimizer.InlineAssignments(additionalElements, targets);
			// A null condition means none could be formed from the tree and the two branch
			// elements, so the candidate is dropped.
			condition = ConditionTree.GetConditionSimplified(rightTree, leftExpression, rightExpression, OptimizeHelper.Processor);
			if(condition == null)
				return false;
			body = new LanguageElementCollection();
			int savedLeftTargetNormalizedIndex = leftTargetNormalizedIndex;
			// The body runs inclusively from the loop's first element to gotoIndex. For a while
			// loop it therefore ends with the condition label that the entry goto targets.
			leftTargetNormalizedIndex = leftExpression != firstLoopElement ? nodes.IndexOf(firstLoopElement) : leftTargetNormalizedIndex;
			for(int i = leftTargetNormalizedIndex; i <= gotoIndex; i++) {
				body.Add(nodes[i]);
			}
			if(_InitalIndexWasExpanded)
				CorrectExpandedBody(body);
			// When elements were passed over before a target was reached, a check runs. A goto to
			// the label at the chosen start is put first, the body is optimized, and the result
			// must still begin with a Label of that name.
			if(copyRight) {
				Goto fGoto = new Goto();
				Label savedLabel = nodes[savedLeftTargetNormalizedIndex] as Label;
				if(savedLabel != null) {
					fGoto.Label = savedLabel.Name;
					body.Insert(0, fGoto);
				}
				LanguageElementCollection copy1 = OptimizeHelper.OptimizeTree(body, _Cache);
				if(copy1 == null || copy1.Count == 0)
					return false;
				Label copy1Label = copy1[0] as Label;
				if(copy1Label == null || copy1Label.Name != nodes[savedLeftTargetNormalizedIndex].Name)
					return false;
			}
			// lastElement is the condition's last If; callers take its index plus one as the first
			// element after the loop.
			lastElement = nodes[leftIfStatementIndex];
			return true;
		}
		/// <summary>
		/// In front of each recorded start label in the body, inserts a goto to the label at the
		/// entry found first.
		/// </summary>
		private void CorrectExpandedBody(LanguageElementCollection body) {
			if(_ExpandingRange == null)
				return;
			int index;
			foreach(KeyValuePair<Label, Label> labelPair in _ExpandingRange) {
				index = body.IndexOf(labelPair.Key);
				body.Insert(index, new Goto() { Label = labelPair.Value.Name });
			}
		}
		private bool IsLoopWithCondition(LanguageElement firstLoopElement, int gotoIndex, LanguageElementCollection nodes, out Expression loopConditionExpression, out LanguageElementCollection loopBody, out LanguageElement lastElement) {
			loopConditionExpression = null;
			loopBody = null;
			lastElement = null;
			// For while and for loops, the condition begins right after the label that the entry
			// goto targets; if there is nothing after it, there is no loop.
			if(gotoIndex + 1 >= nodes.Count)
				return false;
			return IsLoop(nodes[gotoIndex + 1], firstLoopElement, gotoIndex, nodes, true, ref loopConditionExpression, out loopBody, out lastElement);
		}
		private bool IsForOrWhileLoop(int initialGotoIndex, LanguageElement gotoTarget, LanguageElementCollection nodes, out Expression loopConditionExpression, out LanguageElementCollection loopBody, out LanguageElement lastElement) {
			loopConditionExpression = null;
			loopBody = null;
			lastElement = null;
			if(initialGotoIndex < 0)
				return false;
			if(gotoTarget == null)
				return false;
			// The element right after the entry goto is the loop's first element, and the index of
			// the goto's target bounds the body.
			int loopStartIndex = initialGotoIndex + 1;
			if(loopStartIndex >= nodes.Count)
				return false;
			int rightFirstElementIndex = nodes.IndexOf(gotoTarget);
			return IsLoopWithCondition(nodes[loopStartIndex], rightFirstElementIndex, nodes, out loopConditionExpression, out loopBody, out lastElement);
		}
		private LanguageElement GetWhileLoop(Label loopStart, Expression condition, LanguageElementCollection body, LanguageElementCollection nodes, int firstElementAfterWhileIndex) {
			AdvancedWhile loop = new AdvancedWhile() { LoopStart = loopStart };
			loop.Condition = condition;
			// Passing no iterator means only jumps to the body's last element become continues.
			AddBody(loop, body, null, nodes, firstElementAfterWhileIndex);
			return loop;
		}
		private LanguageElement GetDoLoop(int doStartIndex, Expression doCondition, LanguageElementCollection nodes, LanguageElementCollection body, int firstElementAfterIndex) {
			// LoopStart is the element at doStartIndex when it is a Label, and null otherwise.
			AdvancedDo loop = new AdvancedDo(doCondition) { LoopStart = nodes[doStartIndex] as Label };
			AddBody(loop, body, null, nodes, firstElementAfterIndex);
			return loop;
		}
		/// <summary>
		/// Returns the inclusive lower bound of the incrementor search: the largest index that any
		/// goto in the body targets. A goto to the body's final label returns Count - 1, which
		/// leaves no room because the search starts at Count - 2. No final label also returns -1,
		/// and so does a body with no gotos, which opens the whole body to the search. Example: in
		/// a body of 8 whose only goto targets index 5, indexes 6 and then 5 are searched.
		/// </summary>
		private int GetPossibleIncrementorsRangeStart(LanguageElementCollection loopBody) {
			int result = -1;
			Label loopEnd = loopBody[loopBody.Count - 1] as Label;
			if(loopEnd == null)
				return -1;
			for(int i = 0; i < loopBody.Count; i++) {
				LanguageElement currentElement = loopBody[i];
				If ifStatement = currentElement as If;
				if(ifStatement != null && ifStatement.NodeCount > 0)
					currentElement = ifStatement.Nodes[0] as LanguageElement;
				Goto gotoElement = currentElement != null ? currentElement as Goto : null;
				if(gotoElement != null) {
					LanguageElement gotoTarget = OptimizeHelper.GetGotoTarget(gotoElement, loopBody);
					if(gotoTarget == loopEnd)
						return loopBody.Count - 1;
					result = Math.Max(result, loopBody.IndexOf(gotoTarget));
				}
			}
			return result;
		}
		/// <summary>
		/// Walks backwards from the body's second-to-last element to incsStartIndex and returns the
		/// first post-increment, post-decrement, += or -= statement on the variable's declaration.
		/// Such statements on other variables are stepped over. Any other statement, or an element
		/// that is not a Statement, ends the search with null.
		/// </summary>
		private Statement FindProperIncrementor(int incsStartIndex, Expression variable, LanguageElementCollection loopBody) {
			int loopBodyEndIndex = loopBody.Count - 2; // 1 because last statement is goto loopStart
			object variableDeclaration = _Cache.GetDeclaration(variable);
			for(int i = loopBodyEndIndex; i >= 0 && i >= incsStartIndex; i--) {
				Statement loopBodyStatement = loopBody[i] as Statement;
				if(loopBodyStatement == null)
					return null;
				Expression expression = loopBodyStatement.SourceExpression;
				UnaryOperatorExpression uoe = expression as UnaryOperatorExpression;
				if(uoe != null && (uoe.ElementType == LanguageElementType.PostDecrementExpression || uoe.ElementType == LanguageElementType.PostIncrementExpression)) {
					if(_Cache.GetDeclaration(uoe.Expression) != variableDeclaration)
						continue;
					return loopBodyStatement;
				}
				AssignmentExpression assign = expression as AssignmentExpression;
				if(assign != null && (assign.AssignmentOperator == AssignmentOperatorType.PlusEquals || assign.AssignmentOperator == AssignmentOperatorType.MinusEquals)) {
					if(_Cache.GetDeclaration(assign.LeftSide) != variableDeclaration)
						continue;
					return loopBodyStatement;
				}
				break;
			}
			return null;
		}
		/// <summary>
		/// Walks nodes backwards from just before the entry goto over consecutive Assignments and
		/// pairs each with an incrementor of the same variable. It stops at the first element that
		/// is not an Assignment or has no incrementor. lastInitalizer ends as the earliest paired
		/// Assignment. Example: with the loop label at 10, the walk starts at 8.
		/// </summary>
		private Dictionary<Statement, Statement> GetForStatementDetails(int incsStartIndex, LanguageElementCollection loopBody, LanguageElementCollection nodes, out LanguageElement lastInitalizer) {
			Dictionary<Statement, Statement> loopInitsAndIncs = new Dictionary<Statement,Statement>();
			lastInitalizer = null;
			int firstStart = nodes.IndexOf(loopBody[0]) - 2; // 1 because it's loop goto index, 1 more because of if
			for(int i = firstStart; i >= 0; i--) {
				Assignment initStatement = nodes[i] as Assignment;
				if(initStatement == null) // not a initial, break;
					break;
				Expression initExpression = initStatement.LeftSide;
				Statement incStatementt = FindProperIncrementor(incsStartIndex, initExpression, loopBody);
				if(incStatementt == null)
					break;
				lastInitalizer = initStatement;
				loopInitsAndIncs.Add(initStatement, incStatementt);
			}
			return loopInitsAndIncs;
		}
		private For GetForLoop(Dictionary<Statement, Statement> details, Expression loopCondition, LanguageElementCollection loopBody, LanguageElementCollection nodes, int firstElementAfterForIndex, LanguageElement lastInitalizer) {
			For loop = new For() { Condition = loopCondition };
			// The pairs are taken in reverse of the order in which they were found, which was
			// backwards from the loop. lastInitalizer is then passed as the iterator, so continues
			// need only labels after their target.
			foreach(KeyValuePair<Statement, Statement> inits in details.Reverse()) {
				nodes.Remove(inits.Key);
				loopBody.Remove(inits.Value);
				loop.AddInitializer(inits.Key.SourceExpression);
				loop.AddIncrementor(inits.Value.SourceExpression);
			}
			AddBody(loop, loopBody, lastInitalizer, nodes, firstElementAfterForIndex);
			return loop;
		}
		/// <summary>
		/// While is preferred when there are no pairs, or when every non-label body element is an
		/// incrementor, since a for loop would then have an empty body.
		/// </summary>
		private bool WhileIsMorePreferable(LanguageElementCollection loopBody, Dictionary<Statement, Statement> details) {
			if(details == null)
				return true;
			Statement s;
			foreach(LanguageElement element in loopBody) {
				if(element.ElementType == LanguageElementType.Label)
					continue;
				s = element as Statement;
				if(s == null || !details.ContainsValue(s))
					return false;
			}
			return true;
		}
		private LanguageElement GetForOrWhileLoop(bool defered, Label loopStart, Expression loopCondition, LanguageElementCollection loopBody, LanguageElementCollection nodes, int firstElementAfterForIndex, out int indexCorrection) {
			int incsStartIndex = GetPossibleIncrementorsRangeStart(loopBody);
			LanguageElement lastInitalizer = null;
			indexCorrection = 0;
			Dictionary<Statement, Statement> loopInitsAndIncs = GetForStatementDetails(incsStartIndex, loopBody, nodes, out lastInitalizer);
			// Deferred candidates and loops without initializer/incrementor pairs always become
			// while loops.
			if(defered || loopInitsAndIncs == null || loopInitsAndIncs.Count == 0 || WhileIsMorePreferable(loopBody, loopInitsAndIncs))
				return GetWhileLoop(loopStart, loopCondition, loopBody, nodes, firstElementAfterForIndex);
			else {
				// The initializers sit before the loop in nodes and are removed from it, so every
				// later index drops by their count; the caller applies the same correction.
				indexCorrection = loopInitsAndIncs.Count;
				return GetForLoop(loopInitsAndIncs, loopCondition, loopBody, nodes, firstElementAfterForIndex - indexCorrection, lastInitalizer);
			}
		}
		/// <summary>
		/// Tests whether the If at ifIndex closes a do loop that starts at firstLoopElement, with
		/// the body ending just before the If. When the condition is only a variable assigned by
		/// the Assignment right before the If, with the same declaration, the assigned expression
		/// becomes the condition and the body ends one element earlier.
		/// </summary>
		private bool IsLoopingConditionalJump(If ifStatement, int ifIndex, LanguageElement firstLoopElement, LanguageElementCollection nodes, out Expression loopCondition, out LanguageElementCollection body, out LanguageElement lastElement) {
			loopCondition = null;
			body = null;
			lastElement = null;
			if(ifStatement == null)
				return false;
			loopCondition = ifStatement.Condition as Expression;
			int firstLoopElementIndex = ifIndex - 1;
			if(firstLoopElementIndex < 0)
				return false;
			if(loopCondition is ElementReferenceExpression) {
				Assignment assign = nodes[ifIndex - 1] as Assignment;
				if(assign != null) {
					object elementReferenceExpressionDeclaration = Cache.GetDeclaration(loopCondition);
					object assignEexpressionDeclaration = Cache.GetDeclaration(assign.LeftSide);
					if(elementReferenceExpressionDeclaration != null && assignEexpressionDeclaration != null && elementReferenceExpressionDeclaration == assignEexpressionDeclaration) {
						loopCondition = assign.Expression;
						firstLoopElementIndex--;
					}
				}
			}
			return IsLoop(nodes[firstLoopElementIndex + 1], firstLoopElement, firstLoopElementIndex, nodes, false, ref loopCondition, out body, out lastElement);
		}
		private Expression RetrieveBreakConditionFromBody(LanguageElement loopStatement) {
			Expression retVal = null;
			if(loopStatement == null && loopStatement.NodeCount == 0)
				return null;
			// Skips leading labels and looks at the loop's first statement. If that statement is
			// an If whose only child is a Break, the If is removed and its condition returned;
			// otherwise null is returned.
			int index = 0;
			for(; index < loopStatement.NodeCount && loopStatement.Nodes[index] is Label; index++);
			if(index >= loopStatement.NodeCount)
				return null;
			If ifBreakStatement = loopStatement.Nodes[index] as If;
			if(ifBreakStatement != null && ifBreakStatement.NodeCount == 1 && ifBreakStatement.Nodes[0] is Break) {
				retVal = ifBreakStatement.Condition as Expression;
				loopStatement.RemoveNode(ifBreakStatement);
			}
			return retVal;
		}
		/// <summary>
		/// A label starts a while(true) loop when a later goto that is not a leave jumps back to
		/// it. The body runs from the label up to, but not including, that goto. The goto
		/// disappears because the caller replaces the range through firstElementAfterLoopIndex - 1.
		/// </summary>
		private bool IsWhileTrueLoopStart(Label loopStart, int loopStartIndex, LanguageElementCollection nodes, out Goto loopEnd, out LanguageElementCollection body, out int firstElementAfterLoopIndex) {
			firstElementAfterLoopIndex = -1;
			body = null;
			loopEnd = FindLoopingUnconditionalJump(loopStart, loopStartIndex, nodes);
			if(loopEnd == null || loopEnd is ILeaveFlowBreak)
				return false;
			body = new LanguageElementCollection();
			int lastIndex = nodes.IndexOf(loopEnd);
			for(int i = loopStartIndex; i < lastIndex; i++) {
				body.Add(nodes[i]);
			}
			firstElementAfterLoopIndex = lastIndex + 1;
			return true;
		}
		private List<LanguageElement> FindWhileTrueContinueStatements(LanguageElementCollection body) {
			List<LanguageElement> result = new List<LanguageElement>();
			if(body == null && body.Count == 0)
				return result;
			Label loopStart = body[0] as Label;
			if(loopStart == null)
				return result;
			// The start label at body[0] is not scanned. A continue is a goto, either direct or
			// the first child of a compound element, that jumps back to that label.
			for(int i = 1; i < body.Count; i++) {
				LanguageElement curr = body[i];
				Goto gotoStatement = curr as Goto;
				if(gotoStatement == null && curr.NodeCount > 0)
					gotoStatement = curr.Nodes[0] as Goto;
				if(gotoStatement != null) {
					LanguageElement gotoTarget = OptimizeHelper.GetGotoTarget(gotoStatement, body);
					if(gotoTarget == loopStart)
						result.Add(gotoStatement);
				}
			}
			return result;
		}
		private void AddWhileTrueBody(LanguageElement loopStatement, LanguageElementCollection body, LanguageElementCollection nodes, int elementAfterLoopIndex) {
			List<LanguageElement> continueStatements = FindWhileTrueContinueStatements(body);
			List<LanguageElement> breakStatements = FindBreakStatements(body, nodes, elementAfterLoopIndex);
			InsertContinueStatements(body, continueStatements);
			InsertBreakStatements(body, breakStatements);
			body = OptimizeHelper.OptimizeTree(body, _Cache);
			loopStatement.AddNodes(body);
		}
		private LanguageElementCollection GetWhileTrueStatement(Label loopStart, LanguageElementCollection body, LanguageElementCollection nodes, int elementAfterLoopIndex) {
			AdvancedWhile loop = new AdvancedWhile() { LoopStart = loopStart };
			// The condition stays true unless the body opens with 'if (c) break;'; that test is
			// removed and the condition becomes the reverse of c. The method returns the start
			// label followed by the loop.
			Expression condition = new PrimitiveExpression("true");
			AddWhileTrueBody(loop, body, nodes, elementAfterLoopIndex);
			Expression breakCondition = RetrieveBreakConditionFromBody(loop);
			if(breakCondition != null)
				condition = OptimizeHelper.ReverseCondition(breakCondition, OptimizeHelper.Processor);
			loop.SetCondition(condition);
			return new LanguageElementCollection() { body[0], loop };
		}

		/// <summary>
		/// Rewrites nodes in place in one scan. A deferred loop found at an If is kept in three
		/// parallel lists: its body, the last element of its range, and the element that triggers
		/// the replacement.
		/// </summary>
		public override LanguageElementCollection Optimize(LanguageElementCollection nodes) {
			List<LanguageElementCollection> bodies = new List<LanguageElementCollection>();
			LanguageElementCollection firstElementAfterLoop = new LanguageElementCollection();
			List<LanguageElement> newLoopData = new List<LanguageElement>();
			for(int i = 0; i < nodes.Count; i++) {
				// The replacement runs from the trigger element through the stored last element. i
				// is stepped back so that the scan next visits the first inserted element.
				if(newLoopData.Contains(nodes[i])) {
					int bodyIndex = newLoopData.IndexOf(nodes[i]);
					int lastIndex = nodes.IndexOf(firstElementAfterLoop[bodyIndex]);
					LanguageElementCollection body = bodies[bodyIndex];
					ReplaceNodesInResult(nodes, body, i, lastIndex);
					i--;
					continue;
				}
				LanguageElement node = nodes[i];
				Goto gotoElement = node as Goto;
				if(gotoElement != null) {
					LanguageElementCollection whileBody;
					int firstElementAfterWhileIndex, rightStartIndex;
					whileBody = null;
					if(ProcessPosibleLoopGoto(false, ref i, gotoElement, nodes, newLoopData, ref whileBody, out rightStartIndex, out firstElementAfterWhileIndex)) {
						ReplaceNodesInResult(nodes, whileBody, i, firstElementAfterWhileIndex - 1);
						// The next iteration resumes at the first inserted element, so the new
						// loop is scanned again.
						i = nodes.IndexOf(whileBody[0]) - 1;
						continue;
					}
				}
				If ifStatement = node as If;
				if(ifStatement != null) {
					gotoElement = ifStatement.Nodes[0] as Goto;
					if(gotoElement != null) {
						LanguageElementCollection whileBody;
						int firstElementAfterWhileIndex, rightStartIndex;
						whileBody = null;
						if(ProcessPosibleLoopGoto(true, ref i, gotoElement, nodes, newLoopData, ref whileBody, out rightStartIndex, out firstElementAfterWhileIndex)) {
							bodies.Add(whileBody);
							firstElementAfterLoop.Add(nodes[firstElementAfterWhileIndex - 1]);
							// Nothing is replaced yet; the trigger is the element after the
							// computed entry index.
							newLoopData.Add(nodes[rightStartIndex + 1]);
							continue;
						}
					}
				}
				Label possibleLoopStart = node as Label;
				if(possibleLoopStart != null && !(possibleLoopStart is ExceptionBlockLabel)) {
					int firstElementAfterLoopIndex = -1;
					LanguageElementCollection elements = null;
					if(ProcessPosibleLoopStartLabel(possibleLoopStart, i, nodes, ref elements, out firstElementAfterLoopIndex)) {
						ReplaceNodesInResult(nodes, elements, i, firstElementAfterLoopIndex - 1);
						i = nodes.IndexOf(elements[0]) - 1;
					}
				}
			}
			return nodes;
		}
		/// <summary>
		/// Removes endIndex - startIndex + 1 elements at startIndex, inserts loopNodes there, and
		/// returns the index of the last inserted element. Example: start 3, end 6 and two loop
		/// nodes remove four elements and return 4.
		/// </summary>
		private int ReplaceNodesInResult(LanguageElementCollection result, LanguageElementCollection loopNodes, int startIndex, int endIndex) {
			for(int i = startIndex; i <= endIndex; i++) {
				result.RemoveAt(startIndex);
			}
			result.InsertRange(startIndex, loopNodes);
			return startIndex + loopNodes.Count - 1;
		}
		/// <summary>
		/// For a plain goto, the entry index is the goto itself. For a goto inside an If, the
		/// element after its target must be an If whose first child jumps to an earlier label; one
		/// Assignment may come first. The element before that label is then the entry, and
		/// ExpandLoopBodyRangeIfNeed may move it back further; otherwise the result is -1.
		/// </summary>
		private int GetInitalIndex(bool defered, int currentIndex, Goto gotoStatement, LanguageElementCollection nodes) {
			if(!defered)
				return nodes.IndexOf(gotoStatement);
			LanguageElement gotoTarget = OptimizeHelper.GetGotoTarget(gotoStatement, nodes);
			int gotoTargetIndex = nodes.IndexOf(gotoTarget);
			If ifBoolCheck = null;
			if(gotoTargetIndex + 1 < nodes.Count) {
				ifBoolCheck = nodes[gotoTargetIndex + 1] as If;
				if(ifBoolCheck == null && nodes[gotoTargetIndex + 1] is Assignment && gotoTargetIndex + 2 < nodes.Count)
					ifBoolCheck = nodes[gotoTargetIndex + 2] as If;
			}
			if(gotoTargetIndex > currentIndex && ifBoolCheck != null) {
				Goto possibleLoopIfGoto;
				if((possibleLoopIfGoto = ifBoolCheck.Nodes[0] as Goto) != null) {
					LanguageElement possibleLoopIfTarget = OptimizeHelper.GetGotoTarget(possibleLoopIfGoto, nodes);
					int possibleLoopIfTargetIndex = nodes.IndexOf(possibleLoopIfTarget);
					int initalGotoIndex = possibleLoopIfTargetIndex - 1;
					if((initalGotoIndex >= 0 && initalGotoIndex < nodes.Count) && possibleLoopIfTargetIndex < gotoTargetIndex) {
						return ExpandLoopBodyRangeIfNeed(initalGotoIndex, currentIndex, possibleLoopIfGoto, nodes);
					}
				}
			}
			return -1;
		}
		/// <summary>
		/// Repeats the search from the inner conditional goto. If that finds an earlier entry, the
		/// earlier index is used and the labels after both entries are recorded, so each level of
		/// nesting can move the entry back once more.
		/// </summary>
		private int ExpandLoopBodyRangeIfNeed(int initalGotoIndex, int currentIndex, Goto posibleLoopIfGoto, LanguageElementCollection nodes) {
			int newInitalIndex = GetInitalIndex(true, currentIndex, posibleLoopIfGoto, nodes);
			if(newInitalIndex < 0)
				return initalGotoIndex;
			_InitalIndexWasExpanded = true;
			_ExpandingRange.Add(nodes[newInitalIndex + 1] as Label, nodes[initalGotoIndex + 1] as Label);
			return newInitalIndex;
		}
		/// <summary>
		/// The label right after the goto is the loop start, and a label already waiting as a
		/// deferred trigger is refused. A plain goto followed by a while(true) head is handled
		/// first. Otherwise a while or for loop is built and returned after a clone of the goto
		/// target. Indexes are lowered by the number of initializers removed.
		/// </summary>
		private bool ProcessPosibleLoopGoto(bool defered, ref int currentIndex, Goto gotoStatement,  LanguageElementCollection nodes, List<LanguageElement> deferredInitalElements, ref LanguageElementCollection loopElements, out int initalIndex, out int firstElementAfterLoopIndex) {
			initalIndex = -1;
			firstElementAfterLoopIndex = -1;
			if(gotoStatement == null || gotoStatement is LeaveGoto)
				return false;
			LanguageElement gotoTarget = OptimizeHelper.GetGotoTarget(gotoStatement, nodes);
			Expression forCondition;
			LanguageElementCollection preLoopStatements;
			LanguageElement lastLoopStatement = null;

			// Expansion state belongs to a single candidate, so it is cleared before
			// GetInitalIndex can set it.
			_InitalIndexWasExpanded = false;
			_ExpandingRange.Clear();
			initalIndex = GetInitalIndex(defered, currentIndex, gotoStatement, nodes);
			Label loopStart = currentIndex + 1 < nodes.Count ? nodes[currentIndex + 1] as Label : null;
			if(deferredInitalElements.Contains(loopStart))
				return false;
			Goto nonameless;
			if(!defered && loopStart != null && IsWhileTrueLoopStart(loopStart, currentIndex + 1, nodes, out nonameless, out preLoopStatements, out firstElementAfterLoopIndex)) {
				loopElements = GetWhileTrueStatement(loopStart, preLoopStatements, nodes, firstElementAfterLoopIndex);
				return true;
			}
			if(IsForOrWhileLoop(initalIndex, gotoTarget, nodes, out forCondition, out preLoopStatements, out lastLoopStatement)) {
				// One past the condition's last If, so the range that the caller replaces ends at
				// that If.
				firstElementAfterLoopIndex = nodes.IndexOf(lastLoopStatement) + 1;
				int indexCorrection;
				LanguageElement forOrWhileLoop = GetForOrWhileLoop(defered, loopStart, forCondition, preLoopStatements, nodes, firstElementAfterLoopIndex, out indexCorrection);
				LanguageElement gotoCopy = gotoTarget.Clone() as LanguageElement;
				loopElements = new LanguageElementCollection() { gotoCopy, forOrWhileLoop };
				currentIndex = currentIndex - indexCorrection;
				initalIndex = initalIndex - indexCorrection;
				firstElementAfterLoopIndex = firstElementAfterLoopIndex - indexCorrection;
				return true;
			}
			return false;
		}
		/// <summary>
		/// Tries the label first as a while(true) head closed by a backward goto, then as a do loop
		/// closed by a conditional jump back to it.
		/// </summary>
		private bool ProcessPosibleLoopStartLabel(Label loopStart, int currentIndex, LanguageElementCollection nodes, ref LanguageElementCollection loopElements, out int elementAfterLoopIndex) {
			Goto loopEnd = null;
			LanguageElementCollection body = null;
			elementAfterLoopIndex = -1;
			_InitalIndexWasExpanded = false;
			_ExpandingRange.Clear();
			if(IsWhileTrueLoopStart(loopStart, currentIndex, nodes, out loopEnd, out body, out elementAfterLoopIndex)) {
				loopElements = GetWhileTrueStatement(loopStart, body, nodes, elementAfterLoopIndex);
				return true;
			}
			Expression doCondition = null;
			int conditionIndex = -1;
			if(IsDoLoopStart(loopStart, currentIndex, nodes, out conditionIndex, out doCondition, out body, out elementAfterLoopIndex)) {
				loopElements = GetDoStatement(currentIndex, conditionIndex, doCondition, body, nodes, elementAfterLoopIndex);
				return true;
			}
			return false;
		}
		private LanguageElementCollection GetDoStatement(int doStartIndex, int conditionIndex, Expression doCondition, LanguageElementCollection body, LanguageElementCollection nodes, int elementAfterLoopIndex) {
			LanguageElement doLoop;
			// A do loop whose body is empty or holds only labels is emitted as a while loop.
			if(body.Count == 0 || OptimizeHelper.OnlyLabelsInTheBranch(body))
				doLoop = GetWhileLoop(nodes[doStartIndex] as Label, doCondition, body, nodes, elementAfterLoopIndex);
			else
				doLoop = GetDoLoop(doStartIndex, doCondition, nodes, body, elementAfterLoopIndex);
			LanguageElement lastWhileElement = nodes[conditionIndex - 1];
			LanguageElement firstDoWhileElement = nodes[doStartIndex];
			LanguageElementCollection result = new LanguageElementCollection();
			// The result keeps clones of the start label and of the element before the closing If,
			// when those are labels, followed by the loop.
			if(firstDoWhileElement is Label)
				result.Add(firstDoWhileElement.Clone());
			if(lastWhileElement is Label)
				result.Add(lastWhileElement.Clone());
			result.Add(doLoop);
			return result;
		}
		private Goto FindLoopingUnconditionalJump(Label loopStart, int loopStartIndex, LanguageElementCollection nodes) {
			if(loopStart == null || loopStartIndex < 0)
				return null;
			Goto gotoStatement = null;
			// Scans from the end of nodes toward the label, so the goto returned is the last one
			// in nodes that names it.
			for(int i = nodes.Count - 1; i > loopStartIndex; i--) {
				Goto statement = nodes[i] as Goto;
				gotoStatement = statement;
				if(statement != null && gotoStatement.Label == loopStart.Name)
					return gotoStatement;
				gotoStatement = null;
			}
			return null;
		}
		private bool IsDoLoopStart(Label loopStart, int loopStartIndex, LanguageElementCollection nodes, out int conditionIndex, out Expression doCondition, out LanguageElementCollection body, out int elementAfterLoopIndex) {
			doCondition = null;
			body = null;
			elementAfterLoopIndex = -1;
			conditionIndex = -1;
			if(loopStart == null || loopStartIndex < 0)
				return false;
			// Stops at the first If after the label that closes a do loop back to it;
			// elementAfterLoopIndex is one past that loop's last condition If.
			for(int i = loopStartIndex + 1; i < nodes.Count; i++) {
				If ifStatement = nodes[i] as If;
				LanguageElement nameless;
				if(ifStatement != null && IsLoopingConditionalJump(ifStatement, i, loopStart, nodes, out doCondition, out body, out nameless)) {
					conditionIndex = i;
					elementAfterLoopIndex = nodes.IndexOf(nameless) + 1;
					return true;
				}
			}
			return false;
		}
	}
}
