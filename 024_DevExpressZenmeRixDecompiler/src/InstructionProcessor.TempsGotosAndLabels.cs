using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	public partial class InstructionProcessor {
		/// <summary>
		/// Finds the deepest ancestor shared by the elements whose ancestor chain starts at
		/// fictiveRoot; parents receives each such chain (outermost first) and commonRootIndex the
		/// depth reached. Example: chains [R, A, B] and [R, A, C] match at index 0 (R) and 1 (A)
		/// but differ at 2, so A is returned with commonRootIndex 1.
		/// </summary>
		LanguageElement FindCommonRoot(Method fictiveRoot, List<LanguageElement> elements, out Dictionary<LanguageElement, List<LanguageElement>> parents, out int commonRootIndex) {
			parents = new Dictionary<LanguageElement, List<LanguageElement>>();
			commonRootIndex = -1;
			int maxParentCount = 0;
			foreach(LanguageElement element in elements) {
				List<LanguageElement> parentOfElement = GetParents(element);
				if(parentOfElement != null && parentOfElement.Count > 0) {
					if(parentOfElement[0] == fictiveRoot) {
						if(!parents.ContainsKey(element) || parents[element].Count != parentOfElement.Count || parents[element][parentOfElement.Count - 1] != parentOfElement[parentOfElement.Count - 1]) {
							parents.Add(element, parentOfElement);
							maxParentCount = Math.Max(maxParentCount, parentOfElement.Count);
						}
					}
				}
			}
			commonRootIndex = 0;
			LanguageElement commonRootElement;
			if(IsCommonParent(parents, commonRootIndex, out commonRootElement)) {
				for(int index = 1; index < maxParentCount; index++) {
					LanguageElement current;
					if(!IsCommonParent(parents, index, out current))
						return commonRootElement;
					commonRootIndex = index;
					commonRootElement = current;
				}
			}
			// Null results when level 0 is not shared, and also when the loop runs through every
			// level below maxParentCount without a mismatch.
			return null;
		}
		/// <summary>
		/// Tests whether all chains hold the same element at position index; a chain too short
		/// contributes null, and the first non-null entry becomes the value later entries must
		/// equal. An empty dictionary gives true with commonRoot null.
		/// </summary>
		bool IsCommonParent(Dictionary<LanguageElement, List<LanguageElement>> parents, int index, out LanguageElement commonRoot) {
			commonRoot = null;
			bool sameParents = true;
			LanguageElement commonRootElement = null;
			foreach(KeyValuePair<LanguageElement, List<LanguageElement>> pair in parents) {
				List<LanguageElement> parentOfElement = pair.Value;
				commonRoot = index < parentOfElement.Count ? parentOfElement[index] : null;
				if(commonRootElement == null)
					commonRootElement = commonRoot;
				// The &= keeps sameParents false once set; a mismatch clears commonRoot so callers
				// get no partial answer.
				if(!(sameParents &= commonRootElement == commonRoot)) {
					commonRoot = null;
					return false;
				}
			}
			return true;
		}
		/// <summary>
		/// Builds the ancestor chain from the outermost ancestor down to the direct parent by
		/// inserting each parent at the front while walking up; the element itself is excluded and
		/// a parentless element yields an empty list.
		/// </summary>
		List<LanguageElement> GetParents(LanguageElement element) {
			List<LanguageElement> list = new List<LanguageElement>();
			LanguageElement parent = element.Parent;
			while(parent != null) {
				list.Insert(0, parent);
				parent = parent.Parent;
			}
			return list;
		}
		void PrepareUnoptimizedNodes(LanguageElementCollection nodes) {
			// Goto replacement runs first because it can overwrite gotos with cloned returns and
			// remove nodes, and the inlining scan then checks adjacency in the updated list.
			ReplaceGotosByFlowBreakIfNeed(nodes);
			var assignmentsForInline = FindAssignmentsForInline(nodes);
			InlineTemporaryAssignments(assignmentsForInline, nodes);
		}
		/// <summary>
		/// For each chosen assignment, puts its right-hand side where the single receiving
		/// reference was, then drops the assignment from nodes.
		/// </summary>
		void InlineTemporaryAssignments(Dictionary<Assignment, ElementReferenceExpression> assignmentsForInline, LanguageElementCollection nodes) {
			foreach(var item in assignmentsForInline) {
				var expression = item.Key.Expression;
				Expression referenceForInline = item.Value;
				var parent = referenceForInline.Parent;
				// For a test such as if(!flag) the whole inversion is replaced by the reversed
				// assigned expression from OptimizeHelper.ReverseCondition, instead of nesting the
				// expression under a second not.
				if(parent is LogicalInversion) {
					expression = OptimizeHelper.ReverseCondition(expression, OptimizeHelper.Processor);
					referenceForInline = parent as LogicalInversion;
					parent = parent.Parent;
				}
				parent.ReplaceDetailNode(referenceForInline, expression);
				nodes.Remove(item.Key);
			}
		}

		/// <summary>
		/// Gathers, over all of the method's Variables, the assignments that can be inlined, each
		/// mapped to the reference that will receive its value.
		/// </summary>
		Dictionary<Assignment, ElementReferenceExpression> FindAssignmentsForInline(LanguageElementCollection nodes) {
			var assignmentsForInline = new Dictionary<Assignment, ElementReferenceExpression>();
			for(int i = 0; i < Variables.Count; i++)
				CheckVarForConditionFlagOrTempResult(Variables[i], assignmentsForInline, nodes);
			return assignmentsForInline;
		}
		/// <summary>
		/// A variable qualifies only as a whole: candidates go into a local map and are merged into
		/// the shared one only after all references pass. The first assignment decides between
		/// condition flag and temporary result, and the later assignments must pass that same
		/// check.
		/// </summary>
		void CheckVarForConditionFlagOrTempResult(Variable variable, Dictionary<Assignment, ElementReferenceExpression> assignmentsForInline, LanguageElementCollection nodes) {
			// Pinned and initialized-but-unused variables are never inlined.
			if(variable is PinnedVariable || variable is InitializedUnusedVariable)
				return;
			var localAssignmentsForInline = new Dictionary<Assignment, ElementReferenceExpression>();
			var references = _References[variable];
			bool isCondition = true, isTempResult = true;
			for(int i = 0; i < references.Count; i++) {
				ReferenceExpressionBase reference = references[i];
				var assignment = reference.Parent as Assignment;
				if(assignment != null) {
					// Reading the variable on an assignment's right side disqualifies it for both
					// kinds.
					if(assignment.LeftSide != reference) {
						isCondition = isTempResult = false;
						break;
					}
					int index = nodes.IndexOf(assignment);
					ElementReferenceExpression referenceForInline = null;
					bool mustBeSkipped = false;
					// While the variable still counts as a flag, an assignment followed by a
					// backward goto sets mustBeSkipped and leaves isCondition and the candidates
					// untouched.
					bool isFlag = isCondition && IsConditionFlag(index, reference, nodes, out referenceForInline, out mustBeSkipped);
					if(!mustBeSkipped) {
						isCondition = isCondition && isFlag;
						if(isCondition)
							localAssignmentsForInline.Add(assignment, referenceForInline);
					}
					bool isResult = !isCondition && isTempResult && IsTempResult(index, reference, nodes, out referenceForInline, out mustBeSkipped);
					// When the short circuit skips IsTempResult, mustBeSkipped still holds
					// IsConditionFlag's value, so a backward goto or a following LeaveGoto
					// abandons the whole variable.
					if(mustBeSkipped)
						return;
					// While the flag reading holds, this clears isTempResult, so a later failure
					// as a flag leaves both flags false.
					isTempResult = !isCondition && isTempResult && isResult;
					if(isTempResult)
						localAssignmentsForInline.Add(assignment, referenceForInline);
				}
			}
			if(isCondition || isTempResult) {
				// A reference that is neither an inlined left side nor a receiving reference, and
				// still sits inside nodes, would lose its value, so the variable is dropped.
				if(!AllRefsWillBeInlined(references, localAssignmentsForInline, nodes))
					return;
				foreach(var item in localAssignmentsForInline)
					assignmentsForInline.Add(item.Key, item.Value);
			}
		}

		/// <summary>
		/// Returns false as soon as a reference matches no candidate's left side or receiving
		/// reference and lies under one of nodes; references outside nodes are ignored.
		/// </summary>
		bool AllRefsWillBeInlined(ExpressionList references, Dictionary<Assignment, ElementReferenceExpression> assignments, LanguageElementCollection nodes) {
			foreach(Expression reference in references) {
				bool flag = false;
				foreach(var item in assignments) {
					flag = item.Key.LeftSide == reference || item.Value == reference;
					if(flag)
						break;
				}
				if(!flag) {
					foreach(LanguageElement node in nodes) {
						if(reference.IsParentedBy(node)) {
							return false;
						}
					}
				}
			}
			return true;
		}

		/// <summary>
		/// True when the node right after the assignment is an If whose condition is the same
		/// variable, bare or under one logical not; refForInline gets that reference.
		/// </summary>
		bool IsConditionFlag(int assignmentIndex, ReferenceExpressionBase reference, LanguageElementCollection nodes, out ElementReferenceExpression refForInline, out bool mustBeSkipped) {
			mustBeSkipped = false;
			refForInline = null;
			if(assignmentIndex < 0 || assignmentIndex + 1 >= nodes.Count)
				return false;
			// A goto in that position whose resolved target has a smaller index than the goto (a
			// backward jump) sets mustBeSkipped.
			if(!(nodes[assignmentIndex + 1] is If)) {
				var gotoStatement = nodes[assignmentIndex + 1] as Goto;
				var varName = gotoStatement != null ? OptimizeHelper.GetGotoTarget(gotoStatement, nodes) : null;
				mustBeSkipped = (varName != null) && nodes.IndexOf(varName) < nodes.IndexOf(gotoStatement);
				return false;
			}
			var _if = ((If)nodes[assignmentIndex + 1]);
			var condition = _if.Condition as Expression;
			if(condition == null)
				return false;
			if(condition is LogicalInversion) {
				refForInline = (condition as LogicalInversion).Expression as ElementReferenceExpression;
			}
			else {
				refForInline = condition as ElementReferenceExpression;
			}
			return refForInline != null && Cache.GetDeclaration(refForInline) == Cache.GetDeclaration(reference);
		}
		/// <summary>
		/// Skips any labels after the assignment and expects a return of the same variable.
		/// Example: x = f(); L1: L2: return x; yields the x inside the return as refForInline.
		/// </summary>
		bool IsTempResult(int assignmentIndex, ReferenceExpressionBase reference, LanguageElementCollection nodes, out ElementReferenceExpression refForInline, out bool mustBeSkipped) {
			mustBeSkipped = false;
			refForInline = null;
			if(assignmentIndex < 0 || assignmentIndex + 1 >= nodes.Count)
				return false;
			int indexOfMember = assignmentIndex + 1;
			while(indexOfMember < nodes.Count && nodes[indexOfMember] is Label) {
				indexOfMember++;
			}
			Return _return = indexOfMember >= nodes.Count ? null : nodes[indexOfMember] as Return;
			if(_return == null) {
				// A LeaveGoto in that position sets mustBeSkipped instead of simply failing.
				mustBeSkipped = indexOfMember < nodes.Count ? nodes[indexOfMember] is LeaveGoto : false;
				return false;
			}
			refForInline = _return.Expression as ElementReferenceExpression;
			return refForInline != null && Cache.GetDeclaration(refForInline) == Cache.GetDeclaration(reference);
		}
		/// <summary>
		/// Follows a chain of leave gotos, each time moving to the node after the current goto's
		/// target, until a non-leave element is reached; null when a target is the first or last
		/// node.
		/// </summary>
		LanguageElement OptimizeLeaveSequenceIfNeed(LanguageElement element, LanguageElementCollection nodes) {
			while(element is ILeaveFlowBreak) {
				LanguageElement target = OptimizeHelper.GetGotoTarget((Goto)(element as LeaveGoto), nodes);
				var targetIndex = nodes.IndexOf(target);
				if(targetIndex == 0 || targetIndex + 1 >= nodes.Count) {
					return null;
				}
				element = nodes[targetIndex + 1];
			}
			return element;
		}
		/// <summary>
		/// Returns the original Return node when it should be removed, with gotoTarget as its key.
		/// A jump whose target is followed by EndOfMethod becomes an AdvancedReturn named after the
		/// target. A top-level goto after an assignment to X, whose target is followed by return X,
		/// is replaced by a clone of that return.
		/// </summary>
		LanguageElement ReplaceGotoByFlowBreakIfNeed(Goto gotoStatement, LanguageElementCollection nodes, object varDeclaration, out LanguageElement gotoTarget) {
			gotoTarget = null;
			if(nodes == null || gotoStatement == null)
				return null;
			gotoTarget = OptimizeHelper.GetGotoTarget(gotoStatement, nodes);
			// Leave gotos, unresolved targets and switch block labels are left unchanged and
			// report no target.
			if(gotoStatement is LeaveGoto || gotoTarget == null || gotoTarget is SwitchBlockLabel) {
				gotoTarget = null;
				return null;
			}
			int gotoIndex = nodes.IndexOf(gotoStatement);
			int targetIndex = nodes.IndexOf(gotoTarget);
			if(targetIndex == 0 || targetIndex + 1 >= nodes.Count) {
				return null;
			}
			LanguageElement targetNext = nodes[targetIndex + 1];
			// Only gotos sitting directly in nodes (no parent, unlike the one inside an If) follow
			// leave-goto chains.
			if(gotoStatement.Parent == null) {
				targetNext = OptimizeLeaveSequenceIfNeed(targetNext, nodes);
				if(targetNext == null)
					return null;
			}
			if(targetNext.Name == "EndOfMethod") {
				if(gotoStatement.Parent != null) {
					gotoStatement.Parent.ReplaceNode(gotoStatement, new AdvancedReturn(gotoTarget.Name));
				}
				else {
					nodes[gotoIndex] = new AdvancedReturn(gotoTarget.Name);
				}
				return null;
			}
			// Cloning a return needs a preceding assignment's declaration and a top-level goto,
			// since the clone is written straight into nodes.
			if(varDeclaration == null || gotoStatement.Parent != null)
				return null;
			var _return = targetNext as Return;
			if(_return == null)
				return null;
			ElementReferenceExpression varInReturn = _return.Expression as ElementReferenceExpression;
			object elementDeclaration = null;
			if(varInReturn == null || (elementDeclaration = _Cache.GetDeclaration(varInReturn)) == null) {
				return null;
			}
			if(elementDeclaration != varDeclaration)
				return null;
			nodes[gotoIndex] = SmartClone(_return);
			// The original return is reported for removal only when
			// IsAssignmentForReturnBeforeTarget is false; otherwise it stays in place.
			if(!IsAssignmentForReturnBeforeTarget(nodes, gotoTarget, elementDeclaration)) {
				return _return;
			}
			return null;
		}
		/// <summary>
		/// Visits each top-level goto and each If whose only child is a goto, passing the
		/// declaration assigned by the preceding statement. Removals wait until the scan ends,
		/// because removing during it would shift the indexes being walked; gotosToRemove is keyed
		/// by target so each return is removed at most once.
		/// </summary>
		void ReplaceGotosByFlowBreakIfNeed(LanguageElementCollection nodes) {
			var correctlyProcessedGotos = new LanguageElementCollection();
			var gotosToRemove = new Dictionary<LanguageElement, LanguageElement>();
			for(var index = 0; index < nodes.Count; index++) {
				Goto gotoStatement = nodes[index] as Goto;
				if(gotoStatement == null) {
					var _if = nodes[index] as If;
					if(_if != null && _if.NodeCount == 1 && _if.Nodes[0] is Goto)
						gotoStatement = _if.Nodes[0] as Goto;
				}
				if(gotoStatement != null) {
					var previousStatement = index > 0 ? nodes[index - 1] as Assignment : null;
					var assignedVar = previousStatement != null ? previousStatement.LeftSide : null;
					var varDeclaration = assignedVar != null ? _Cache.GetDeclaration(assignedVar) : null;
					LanguageElement removedNode = null;
					var processedGoto = ReplaceGotoByFlowBreakIfNeed(gotoStatement, nodes, varDeclaration, out removedNode);
					if(removedNode != null) {
						// A goto with no preceding assignment still needs the return at its
						// target, so that target is marked as kept and any pending removal for it
						// is cancelled.
						if(gotoStatement is LeaveGoto || previousStatement == null) {
							if(!correctlyProcessedGotos.Contains(removedNode)) {
								correctlyProcessedGotos.Add(removedNode);
								gotosToRemove.Remove(removedNode);
							}
						}
					}
					if(processedGoto != null && !correctlyProcessedGotos.Contains(removedNode) && !gotosToRemove.ContainsKey(removedNode))
						gotosToRemove.Add(removedNode, processedGoto);
				}
			}
			foreach(KeyValuePair<LanguageElement, LanguageElement> item in gotosToRemove)
				nodes.Remove(item.Value);
		}

		LanguageElementCollection CleanupGotosAndLabels(LanguageElementCollection nodes) {
			// A fresh Method gives top-level nodes a parent, so parent chains and Parent-based
			// replacements work on them; deferred breaks run before the per-name cleanup.
			Method fictiveRoot = new Method();
			fictiveRoot.AddNodes(nodes);
			Dictionary<string, List<LanguageElement>> gotosAndLabels = new Dictionary<string, List<LanguageElement>>();
			RetrieveGotosAndLabels(fictiveRoot, gotosAndLabels);
			CleanupDeferredBreaks(gotosAndLabels);
			CleanupGotosAndLabels(gotosAndLabels);
			return OptimizeHelper.GetNodes(fictiveRoot);
		}

		/// <summary>
		/// Each CorrectGoto that becomes a break has its slot in the name's list set to null.
		/// </summary>
		void CleanupDeferredBreaks(Dictionary<string, List<LanguageElement>> gotosAndLabels) {
			foreach(KeyValuePair<string, List<LanguageElement>> pair in gotosAndLabels) {
				List<LanguageElement> elementList = pair.Value;
				for(int i = 0; i < elementList.Count; i++) {
					Goto gotoElement = elementList[i] as CorrectGoto;
					if(gotoElement != null) {
						List<LanguageElement> parents = GetParents(gotoElement);
						if(CleanupDefferedSwitchBreak(gotoElement, parents) || CleanupDefferedWhileBreak(gotoElement, parents)) {
							elementList[i] = null;
						}
					}
				}
			}
		}

		/// <summary>
		/// Walks enclosing elements from innermost outward; a goto whose label equals an enclosing
		/// AdvancedSwitch's BreakGoto label becomes a break.
		/// </summary>
		bool CleanupDefferedSwitchBreak(Goto gotoStatement, List<LanguageElement> parents) {
			for(int i = parents.Count - 1; i >= 0; i--) {
				AdvancedSwitch advSwitch = parents[i] as AdvancedSwitch;
				if(advSwitch != null && advSwitch.BreakGoto != null && advSwitch.BreakGoto.Label == gotoStatement.Label) {
					IElementModifier modifier = gotoStatement.Parent;
					if(modifier != null) {
						modifier.ReplaceChild(gotoStatement, new Break());
					}
					return true;
				}
			}
			return false;
		}
		/// <summary>
		/// For an enclosing While followed directly by a run of labels, a goto to one of those
		/// labels leaves the loop, so it becomes a break. Example: while(c) { goto L2; } L1: L2:
		/// turns the goto into break.
		/// </summary>
		bool CleanupDefferedWhileBreak(Goto gotoStatement, List<LanguageElement> parents) {
			for(int i = parents.Count - 1; i >= 0; i--) {
				While advWhile = parents[i] as While;
				if(advWhile != null) {
					NodeList list = advWhile.Parent.Nodes;
					int index = list.IndexOf(advWhile);
					int indexOfMember = index + 1;
					Label label = null;
					while(indexOfMember < list.Count && (label = list[indexOfMember] as Label) != null) {
						if(label.Name != gotoStatement.Label) {
							indexOfMember++;
							continue;
						}
						IElementModifier modifier = gotoStatement.Parent;
						if(modifier != null) {
							modifier.ReplaceChild(gotoStatement, new Break());
						}
						return true;
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Skips labels and blocks after the label, then checks that the next AdvancedWhile or
		/// AdvancedDo names this label as its LoopStart.
		/// </summary>
		bool IsLoopStartLabel(Label label) {
			LanguageElement sibling = label.NextSibling;
			while(sibling is Label || (sibling != null && sibling.ElementType == LanguageElementType.Block)) {
				sibling = sibling.NextSibling;
			}
			if(sibling is AdvancedWhile && ((AdvancedWhile)sibling).LoopStart.Name == label.Name)
				return true;
			if(sibling is AdvancedDo && ((AdvancedDo)sibling).LoopStart.Name == label.Name)
				return true;
			return false;
		}
		/// <summary>
		/// A loop start label is only looked for when the name has more than one label.
		/// </summary>
		Label CheckLoopStart(List<LanguageElement> elements, int labelCount) {
			if(labelCount <= 1)
				return null;
			foreach(LanguageElement element in elements) {
				Label label = element as Label;
				if(label != null) {
					if(IsLoopStartLabel(label))
						return label;
				}
			}
			return null;
		}
		/// <summary>
		/// With a null forExcept every label in the list is removed.
		/// </summary>
		void RemoveAllLabelsExceptOne(List<LanguageElement> elements, Label forExcept) {
			foreach(LanguageElement element in elements) {
				Label label = element as Label;
				if(label != null && label != forExcept) {
					label.Parent.RemoveNode(label);
				}
			}
		}
		/// <summary>
		/// Applies only when the name has one label, all its gotos lie in the same switch, and the
		/// label resolves to that switch's default case. The gotos are then renamed to default for
		/// C# or Else for VB, and the label is removed.
		/// </summary>
		bool CheckSwitchDefault(List<LanguageElement> elements, int labelCount) {
			if(labelCount != 1)
				return false;
			Switch _switch = null;
			foreach(var element in elements) {
				Goto gotoElement = element as Goto;
				if(gotoElement != null) {
					var gotoSwitch = gotoElement.GetParent(LanguageElementType.Switch) as Switch;
					if(gotoSwitch == null)
						return false;
					if(_switch == null)
						_switch = gotoSwitch;
					if(_switch != gotoSwitch)
						return false;
				}
			}
			if(_switch == null)
				return false;
			foreach(var element in elements) {
				var label = element as Label;
				if(label != null) {
					var advSwitch = label.GetParent(LanguageElementType.Switch) as AdvancedSwitch;
					if(advSwitch != _switch)
						return false;
					Label defaultOrElseLabel;
					if(!advSwitch.IsSwitchBlockLabel(label.Name, out defaultOrElseLabel) || defaultOrElseLabel == null)
						return false;
					var caseElement = defaultOrElseLabel.GetParent(LanguageElementType.Case) as Case;
					if(caseElement == null || !caseElement.IsDefault)
						return false;
				}
			}
			foreach(var element in elements) {
				var gotoElement = element as Goto;
				if(gotoElement != null) {
					if(_LanguageID == ParserLanguageID.CSharp) {
						gotoElement.Label = "default";
					}
					else if(_LanguageID == ParserLanguageID.VB) {
						gotoElement.Label = "Else";
					}
				}
			}
			RemoveAllLabelsExceptOne(elements, null);
			return true;
		}
		/// <summary>
		/// Replaces each goto of a single-label name with a CorrectGoto carrying the same label, in
		/// both the tree and the list, so code looking for CorrectGoto, such as
		/// CleanupDeferredBreaks, finds the new nodes.
		/// </summary>
		bool CheckOneLabel(List<LanguageElement> elements, int labelCount) {
			if(labelCount != 1)
				return false;
			for(int i = 0; i < elements.Count; i++) {
				Goto gotoElement = elements[i] as Goto;
				if(gotoElement != null) {
					CorrectGoto correctGoto = new CorrectGoto();
					correctGoto.Label = gotoElement.Label;
					elements[i] = correctGoto;
					gotoElement.Parent.ReplaceNode(gotoElement, correctGoto);
				}
			}
			return true;
		}
		/// <summary>
		/// Tries the options in order: keep a loop start label and rename around LoopStart, then
		/// map to a switch default, and otherwise rename around Label.
		/// </summary>
		void CleanLabels(List<LanguageElement> elements, int labelCount, Dictionary<string, List<LanguageElement>> names) {
			Label loopStart = CheckLoopStart(elements, labelCount);
			if(loopStart != null) {
				RemoveAllLabelsExceptOne(elements, loopStart);
				CorrectLabelNames(elements, "LoopStart", names);
				return;
			}
			if(CheckSwitchDefault(elements, labelCount))
				return;
			CorrectLabelNames(elements, "Label", names);
		}
	}
}
