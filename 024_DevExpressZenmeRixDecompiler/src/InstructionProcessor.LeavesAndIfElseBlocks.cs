namespace DevExpress.ZenmeRix.Decompiler
{
    using DevExpress.SolriNex.StructuralParser;
    using System;
    using System.Collections.Generic;

    public partial class InstructionProcessor
    {
        /// <summary>
        /// Returns false on every path; the effect shows through the out values. When the target
        /// label sits before the leave under their common ancestor, the leave becomes a CorrectGoto
        /// and the label a CorrectLabel with the same name, both at their recorded indexes, and
        /// shouldReturn and canRemove are set so the handler chain stops here.
        /// </summary>
        private bool ProcessCorrectLeaveGoto(LeaveCleanupArgs args, out bool canRemove, out LanguageElement lastElement, out bool shouldReturn)
        {
            shouldReturn = false;
            canRemove = false;
            lastElement = null;

            // LeaveContinue leaves are not rewritten here; they fall through to later handlers in
            // DragNodesIfNeed, which include ProcessLeaveContinue.
            if (args.LeaveGoto is LeaveContinue) return false;

            int ifDepth;
            Dictionary<LanguageElement, List<LanguageElement>> linkDictionary;
            // FindCommonRoot yields the shared ancestor of the leave and its label, a path list
            // per element and ifDepth; the paths are read at ifDepth + 1 to find each element's
            // representative in commonRoot.Nodes.
            LanguageElement commonRoot = this.FindCommonRoot(args.FictiveMethod, new List<LanguageElement> { args.LeaveGoto as LanguageElement, args.LeaveTarget }, out linkDictionary, out ifDepth);
            if (commonRoot == null) return false;
            List<LanguageElement> leaveTargetIndex = linkDictionary[args.LeaveTarget];
            List<LanguageElement> leaveIndex = linkDictionary[args.LeaveGoto as LanguageElement];
            ifDepth++;
            // Example: if ifDepth is 2 after the increment and the label's path holds 4 entries,
            // entry 2 is looked up; with only 2 entries the label itself is looked up. A null path
            // gives -1.
            int targetIndex = leaveTargetIndex == null ? -1 : commonRoot.Nodes.IndexOf(ifDepth < leaveTargetIndex.Count ? leaveTargetIndex[ifDepth] : args.LeaveTarget);
            int leaveTarget = leaveIndex == null ? -1 : commonRoot.Nodes.IndexOf(ifDepth < leaveIndex.Count ? leaveIndex[ifDepth] : args.LeaveGoto as LanguageElement);
            // If either side has no representative directly in commonRoot.Nodes the order can't be
            // compared, so nothing is rewritten.
            if ((targetIndex < 0) || (leaveTarget < 0)) return false;

            // Example: target representative at index 0 and leave representative at index 3 means
            // a backward jump, so it is turned into a plain goto/label pair.
            if (targetIndex < leaveTarget)
            {
                lastElement = new CorrectGoto { Label = args.LeaveGoto.Label };
                // Removing first and then inserting at args.LeaveIndex puts the CorrectGoto in the
                // slot recorded for the leave; a null LeaveParent means the leave is top-level and
                // LeaveParentNodes is edited instead.
                this.SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
                if (args.LeaveParent != null)
                {
                    args.LeaveParent.InsertNode(args.LeaveIndex, lastElement);
                }
                else
                {
                    args.LeaveParentNodes.Insert(args.LeaveIndex, lastElement);
                }
                CorrectLabel correctLabel = new CorrectLabel();
                correctLabel.Name = args.LeaveTarget.Name;
                // The label is swapped the same way, so the new goto's Label still matches the new
                // label's Name.
                this.SafeRemoveNode(args.TargetParent, args.LeaveTarget, args.TargetParentNodes);
                if (args.TargetParent != null)
                {
                    args.TargetParent.InsertNode(args.TargetIndex, correctLabel);
                }
                else
                {
                    args.TargetParentNodes.Insert(args.TargetIndex, correctLabel);
                }
                shouldReturn = true;
                canRemove = true;
            }

            // Even after a rewrite the result is false; DefferedLeaveProcessing therefore takes
            // its remove-target path, driven by canRemove.
            return false;
        }

        /// <summary>
        /// Handlers run in a fixed order and each overwrites canRemove and lastElement, so the
        /// outputs are those of the last handler run. When none sets shouldReturn, false is
        /// returned but the out values still come from ProcessLeaveContinue.
        /// </summary>
        private bool DragNodesIfNeed(Method fictiveMethod, int defferedIndex, out bool canRemove, out LanguageElement lastElement)
        {
            canRemove = false;
            lastElement = null;
            // One args object, built from the deferred index, is shared by every handler in the
            // chain.
            LeaveCleanupArgs leaveCleanupArgs = this.GetLeaveCleanupArgs(defferedIndex, fictiveMethod);

            bool result, shouldReturn;
            result = this.ProcessCorrectLeaveGoto(leaveCleanupArgs, out canRemove, out lastElement, out shouldReturn);
            if (shouldReturn) return result;

            result = this.ProcessTargetToReturn(leaveCleanupArgs, out canRemove, out lastElement, out shouldReturn);
            if (shouldReturn) return result;

            result = this.ProcessTargetToLeaveFlowBreak(leaveCleanupArgs, out canRemove, out lastElement, out shouldReturn);
            if (shouldReturn) return result;

            result = this.ProcessEndingLeaveFlowBreak(leaveCleanupArgs, out canRemove, out lastElement, out shouldReturn);
            if (shouldReturn) return result;

            result = this.ProcessLeaveContinue(leaveCleanupArgs, out canRemove, out lastElement, out shouldReturn);
            if (shouldReturn) return result;

            return false;
        }

        /// <summary>
        /// An element with a parent is removed through that parent; otherwise it is taken to be
        /// top-level and removed from nodes, which must then be non-null.
        /// </summary>
        private void SafeRemoveNode(LanguageElement parent, object element, NodeList nodes)
        {
            if (parent != null)
            {
                parent.RemoveNode((LanguageElement)element);
                return;
            }
            nodes.Remove(element);
        }

        /// <summary>
        /// True only when exactly one deferred leave still names this label and the last copied
        /// element isn't the EndOfMethod label. Example: two leaves to the same label give a count
        /// of 2, so nothing is removed.
        /// </summary>
        private bool CanRemoveDraggedNodes(Label leaveTarget, LanguageElement lastElement)
        {
            return ((this.CountOfTargets(leaveTarget) == 1) && ((lastElement == null) || (lastElement.Name != "EndOfMethod")));
        }

        /// <summary>
        /// A missing return or a bare return can always go. A returned expression with no
        /// declaration in the cache is kept, since its writes can't be tracked. Otherwise removal
        /// is allowed only when no unreturned write of that declaration appears in allNodes.
        /// </summary>
        private bool CanRemoveReturn(Return returnStatement, NodeList allNodes)
        {
            if ((returnStatement == null) || (returnStatement.Expression == null))
            {
                return true;
            }
            object returnDeclaration = this.Cache.GetDeclaration(returnStatement.Expression);
            if (returnDeclaration == null)
            {
                return false;
            }
            // The wasReturn result is not needed here and is discarded.
            bool wasReturn = false;
            return !this.WasUnreturnedModification(returnDeclaration, allNodes, returnStatement, out wasReturn);
        }

        /// <summary>
        /// Scans siblings in order. A different Return of the same declaration resets modified to
        /// false, so only writes after the last such return count. Example: x = 1; return x; x = 2
        /// gives true, while x = 1; return x gives false.
        /// </summary>
        private bool WasUnreturnedModification(object returnDeclaration, NodeList nodes, Return returnStatement, out bool wasReturn)
        {
            bool modified = false;
            wasReturn = false;
            for (int i = 0; i < nodes.Count; i++)
            {
                LanguageElement node = nodes[i] as LanguageElement;
                // The Return under analysis is not treated as a reset; it falls through and is
                // scanned like any other node.
                if ((node is Return) && (node != returnStatement))
                {
                    Return otherReturn = (Return)node;
                    if (returnDeclaration == this.Cache.GetDeclaration(otherReturn.Expression))
                    {
                        modified = false;
                        wasReturn = true;
                        // A matching return is not itself searched for writes.
                        continue;
                    }
                }
                bool modifiedInDetails = false;
                bool modifiedInNodes = false;
                bool nodeWasReturn = false;
                // If and Switch go through helpers that take the sibling index, since an Else is
                // the next sibling of its If.
                if (node is If)
                {
                    // For If and Switch the helper writes straight into this method's wasReturn,
                    // so the caller sees the value from the last such node or matching return; for
                    // other nodes the flag goes to nodeWasReturn and is dropped.
                    modified |= this.WasUnreturnedModificationInIfElse(i, returnDeclaration, nodes, returnStatement, out modifiedInDetails, out modifiedInNodes, out wasReturn);
                }
                else if (node is Switch)
                {
                    modified |= this.WasUnreturnedModificationInSwitch(i, returnDeclaration, nodes, returnStatement, out modifiedInDetails, out modifiedInNodes, out wasReturn);
                }
                else
                {
                    modified |= this.WasUnreturnedModification(returnDeclaration, node, returnStatement, out modifiedInDetails, out modifiedInNodes, out nodeWasReturn);
                }
            }
            return modified;
        }

        /// <summary>
        /// Examines each Case child of the switch. Any case with a write makes the result true,
        /// even if that case also returns. wasReturn is true only when every Case reports a return,
        /// and also when there are no Case children, because returnedInAllCases starts true.
        /// </summary>
        private bool WasUnreturnedModificationInSwitch(int i, object returnDeclaration, NodeList nodes, Return returnStatement, out bool modifiedInDetails, out bool modifiedInNodes, out bool wasReturn)
        {
            wasReturn = false;
            modifiedInDetails = modifiedInNodes = false;
            bool returnedInAllCases = true;
            bool modified = false;
            LanguageElement element = nodes[i] as LanguageElement;
            if (element is Switch)
            {
                for (int caseIndex = 0; caseIndex < element.NodeCount; caseIndex++)
                {
                    Case caseStatement = element.Nodes[caseIndex] as Case;
                    if (caseStatement != null)
                    {
                        bool caseModifiedInDetails = false;
                        bool caseModifiedInNodes = false;
                        bool caseWasReturn = false;
                        bool caseModified = this.WasUnreturnedModification(returnDeclaration, caseStatement, returnStatement, out caseModifiedInDetails, out caseModifiedInNodes, out caseWasReturn);
                        returnedInAllCases &= caseWasReturn;
                        modified |= caseModified;
                    }
                }
            }
            wasReturn = returnedInAllCases;
            return modified;
        }

        /// <summary>
        /// Only an If directly followed by an Else is analysed; a lone If, or one at the end of the
        /// list, yields false here. The Else scan writes this method's modifiedInDetails and
        /// modifiedInNodes outs.
        /// </summary>
        private bool WasUnreturnedModificationInIfElse(int i, object returnDeclaration, NodeList nodes, Return returnStatement, out bool modifiedInDetails, out bool modifiedInNodes, out bool wasReturn)
        {
            wasReturn = false;
            modifiedInDetails = modifiedInNodes = false;
            bool elseWasReturn = false;
            bool modified = false;
            LanguageElement element = nodes[i] as LanguageElement;
            if ((element is If) && ((i + 1) < nodes.Count))
            {
                Else elseStatement = nodes[i + 1] as Else;
                if (elseStatement != null)
                {
                    bool ifModifiedInDetails = false;
                    bool ifModifiedInNodes = false;
                    bool ifWasReturn = false;
                    bool ifModified = this.WasUnreturnedModification(returnDeclaration, element, returnStatement, out ifModifiedInDetails, out ifModifiedInNodes, out ifWasReturn);
                    bool elseModified = this.WasUnreturnedModification(returnDeclaration, elseStatement, returnStatement, out modifiedInDetails, out modifiedInNodes, out elseWasReturn);
                    // When both branches returned, any writes inside them are already covered by
                    // those returns, so the pair counts as unmodified and as a return.
                    if (ifWasReturn && elseWasReturn)
                    {
                        modified = false;
                        wasReturn = true;
                    }
                    else
                    {
                        // A branch that returned contributes nothing. The If side counts only
                        // writes found in its Nodes, not its DetailNodes. Example: if-branch
                        // returns x and else-branch sets x = 2 without returning, so ifModified is
                        // false, elseModified true, result true.
                        ifModified = ifWasReturn ? false : ifModifiedInNodes;
                        elseModified = elseWasReturn ? false : elseModified;
                        modified |= ifModified ? true : elseModified;
                    }
                }
            }
            return modified;
        }

        /// <summary>
        /// Direct writes to the declaration (assignment, assignment expression, ++, --, or a
        /// reference passed as ref or out) return true at once and leave the other outs false.
        /// Otherwise DetailNodes and then Nodes are scanned recursively.
        /// </summary>
        private bool WasUnreturnedModification(object returnDeclaration, LanguageElement node, Return returnStatement, out bool modifiedInDetails, out bool modifiedInNodes, out bool wasReturn)
        {
            wasReturn = false;
            modifiedInDetails = modifiedInNodes = false;
            if ((node is Assignment) && (this.Cache.GetDeclaration(((Assignment)node).LeftSide) == returnDeclaration))
            {
                return true;
            }
            if ((node is AssignmentExpression) && (this.Cache.GetDeclaration(((AssignmentExpression)node).LeftSide) == returnDeclaration))
            {
                return true;
            }
            if ((node is UnaryDecrement) && (this.Cache.GetDeclaration(((UnaryDecrement)node).Expression) == returnDeclaration))
            {
                return true;
            }
            if ((node is UnaryIncrement) && (this.Cache.GetDeclaration(((UnaryIncrement)node).Expression) == returnDeclaration))
            {
                return true;
            }
            ElementReferenceExpression reference = node as ElementReferenceExpression;
            if (reference != null)
            {
                if (reference.InsideRefArgumentDirection || reference.InsideOutArgumentDirection)
                {
                    if (this.Cache.GetDeclaration(reference) == returnDeclaration)
                    {
                        return true;
                    }
                }
            }
            modifiedInDetails = this.WasUnreturnedModification(returnDeclaration, node.DetailNodes, returnStatement, out wasReturn);
            // The Nodes scan overwrites the wasReturn set by the DetailNodes scan, so only the
            // child-node result is reported.
            modifiedInNodes = this.WasUnreturnedModification(returnDeclaration, node.Nodes, returnStatement, out wasReturn);
            if (!modifiedInDetails)
            {
                return modifiedInNodes;
            }
            return true;
        }

        /// <summary>
        /// Climbs from the leave's parent toward the root. At each level the first sibling after
        /// the current node that is not fake, Catch or Finally decides: true if it is a Label named
        /// as the leave's label, false otherwise. At the target's parent level only siblings before
        /// the target are checked.
        /// </summary>
        private bool IsSeparatedOnlyByHandlingStatements(ILeaveFlowBreak leaveGoto, Label leaveTarget, NodeList allNodes)
        {
            LanguageElement leaveParent = ((LanguageElement)leaveGoto).Parent;
            LanguageElement targetParent = leaveTarget.Parent;
            LanguageElement current = leaveParent;
            LanguageElement currentParent = (leaveParent != null) ? leaveParent.Parent : null;
            while (true)
            {
                // A null parent means the current node is top-level, so the method's own list is
                // used.
                NodeList siblings = (currentParent != null) ? currentParent.Nodes : allNodes;
                int currentIndex = siblings.IndexOf(current);
                if (currentParent == targetParent)
                {
                    int targetIndex = siblings.IndexOf(leaveTarget);
                    // The target isn't in this list, so the two can't be compared as siblings.
                    if (targetIndex < 0)
                    {
                        return false;
                    }
                    for (int i = currentIndex + 1; i < targetIndex; i++)
                    {
                        LanguageElement element = siblings[i] as LanguageElement;
                        if (!element.IsFakeNode && (element.ElementType != LanguageElementType.Catch) && (element.ElementType != LanguageElementType.Finally))
                        {
                            if ((element is Label) && (((Label)element).Name == leaveGoto.Label))
                            {
                                return true;
                            }
                            return false;
                        }
                    }
                    // Only fake, catch or finally nodes lie between, so the leave just falls
                    // through exception handling to the target.
                    return true;
                }
                // Below the target's level, all following siblings are checked; if none decide,
                // the walk moves up one level.
                for (int j = currentIndex + 1; j < siblings.Count; j++)
                {
                    LanguageElement element = siblings[j] as LanguageElement;
                    if (!element.IsFakeNode && (element.ElementType != LanguageElementType.Catch) && (element.ElementType != LanguageElementType.Finally))
                    {
                        if ((element is Label) && (((Label)element).Name == leaveGoto.Label))
                        {
                            return true;
                        }
                        return false;
                    }
                }
                // After the top-level list is scanned without a decision, there is nothing higher
                // to climb to.
                if (currentParent == null)
                {
                    break;
                }
                current = currentParent;
                currentParent = currentParent.Parent;
            }
            return false;
        }

        /// <summary>
        /// Copies the nodes that follow the target label into the leave's place, then removes the
        /// leave. Copying stops at another deferred target or right after a flow-break node is
        /// inserted. Returns the last source element copied, or null if nothing was copied.
        /// </summary>
        private LanguageElement ReplaceLeaveByNodes(ILeaveFlowBreak leaveGoto, NodeList leaveParentNodes, LanguageElement leaveTarget, NodeList targetParentNodes)
        {
            // If the target is not in the list, IndexOf gives -1 and copying starts at index 0.
            int index = targetParentNodes.IndexOf(leaveTarget) + 1;
            int count = targetParentNodes.Count;
            int leaveGotoIndex = leaveParentNodes.IndexOf((LanguageElement)leaveGoto);
            int num4 = index;
            LanguageElement element = null;
            LanguageElement leaveGotoParent = ((LanguageElement)leaveGoto).Parent;
            for (int i = index; i < count; i++)
            {
                LanguageElement n = targetParentNodes[num4] as LanguageElement;
                // A label that is itself a deferred leave target ends the copy and is not copied,
                // so code reached through that label isn't duplicated here.
                if (_DeferredLeaveTargets.Contains(n))
                {
                    break;
                }
                Label label = n as Label;
                // The EndOfMethod label becomes a fresh Return, and the label is recorded as the
                // last element; CanRemoveDraggedNodes later checks that name to keep such labels.
                if ((label != null) && (label.Name == "EndOfMethod"))
                {
                    n = new Return();
                    element = label;
                }
                else
                {
                    element = n;
                    // Other nodes are cloned, so the originals stay after the target and can be
                    // removed separately by RemoveDraggedNodes.
                    n = SmartClone(element);
                }
                if (leaveGotoParent != null)
                {
                    leaveGotoParent.InsertNode(leaveGotoIndex, n);
                }
                else
                {
                    leaveParentNodes.Insert(leaveGotoIndex, n);
                }
                // The flow break has already been inserted; nothing after it can be reached, so
                // copying stops.
                if (OptimizeHelper.IsFlowBreakNode(n))
                {
                    break;
                }
                // Each insert at leaveGotoIndex pushes the leave one place right. Example: leave
                // at 5, copies A and B land at 5 and 6, leave ends at 7.
                leaveGotoIndex++;
                num4++;
            }
            // The leave is removed by identity, so its shifted index does not matter.
            this.SafeRemoveNode(leaveGotoParent, (object)leaveGoto, leaveParentNodes);
            return element;
        }

        /// <summary>
        /// Walks backward from just before the target. Plain labels and gotos are skipped; an
        /// ExceptionBlockLabel or any other flow break gives false. The first other statement
        /// decides: true only if it is an Assignment to retDeclaration. A target at index 0 or
        /// missing gives false.
        /// </summary>
        private bool IsAssignmentForReturnBeforeTarget(NodeList targetParentNodes, LanguageElement target, object retDeclaration)
        {
            int targetIndex = targetParentNodes.IndexOf(target);
            if (targetIndex < 1)
            {
                return false;
            }
            for (int i = targetIndex - 1; i >= 0; i--)
            {
                LanguageElement element = targetParentNodes[i] as LanguageElement;
                if (element.ElementType == LanguageElementType.Label)
                {
                    if (element is ExceptionBlockLabel)
                    {
                        return false;
                    }
                }
                else if (element is FlowBreak)
                {
                    if (element.ElementType != LanguageElementType.Goto)
                    {
                        return false;
                    }
                }
                else
                {
                    // Example: x = 1; goto L; M:; target, with x's declaration, skips the label
                    // and goto and reaches the assignment, giving true.
                    if ((element.ElementType != LanguageElementType.Assignment) || (retDeclaration != this._Cache.GetDeclaration(((Assignment)element).LeftSide)))
                    {
                        break;
                    }
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Processes the deferred leaves in scan order. After the handler chain runs, both list
        /// entries are set to null, so CountOfTargets stops counting that leave. A successful drag
        /// with a last element removes the dragged-from nodes only when no pending leave still
        /// targets the label; otherwise canRemove alone removes the target.
        /// </summary>
        private void DefferedLeaveProcessing(Method fictiveMethod)
        {
            NodeList nodes = fictiveMethod.Nodes;
            for (int i = 0; i < this._DeferredLeaves.Count; i++)
            {
                bool flag;
                LanguageElement element2;
                bool flag2 = this.DragNodesIfNeed(fictiveMethod, i, out flag, out element2);
                // The target must be read before its list entry is cleared.
                LanguageElement element = this._DeferredLeaveTargets[i];
                // Clearing happens after DragNodesIfNeed, so while the handlers run the current
                // leave is still counted, which is why CanRemoveDraggedNodes tests for a count of
                // 1 and the check below tests for 0.
                this._DeferredLeaves[i] = null;
                this._DeferredLeaveTargets[i] = null;
                if (flag2 && (element2 != null))
                {
                    if (flag && (this.CountOfTargets(element as Label) == 0))
                    {
                        // The last element's index is looked up in the top-level list; if it is
                        // nested, IndexOf gives -1 and RemoveDraggedNodes does nothing.
                        this.RemoveDraggedNodes(element, nodes.IndexOf(element2), nodes);
                    }
                    continue;
                }
                if (flag)
                {
                    SafeRemoveNode(element.Parent, element, nodes);
                }
            }
        }

        /// <summary>
        /// Removes the target and everything after it up to lastIndex, inclusive, working from the
        /// end so earlier indexes stay valid. lastIndex is clamped to the last node. Example:
        /// target at 2, lastIndex 5, removes 5, 4, 3, 2; a lastIndex below the target's index
        /// removes nothing.
        /// </summary>
        private void RemoveDraggedNodes(LanguageElement target, int lastIndex, NodeList allNodes)
        {
            NodeList nodes = (target.Parent == null) ? allNodes : target.Parent.Nodes;
            int index = nodes.IndexOf(target);
            if ((index >= 0) && (lastIndex >= 0))
            {
                lastIndex = (lastIndex < nodes.Count) ? lastIndex : (nodes.Count - 1);
                for (int i = lastIndex; i >= index; i--)
                {
                    nodes.RemoveAt(i);
                }
            }
        }

        /// <summary>
        /// Compares by reference. Cleared entries are null, so a null target counts processed
        /// leaves and leaves whose label wasn't found.
        /// </summary>
        private int CountOfTargets(Label target)
        {
            int num = 0;
            foreach (LanguageElement element in this._DeferredLeaveTargets)
            {
                if (element == target)
                {
                    num++;
                }
            }
            return num;
        }

        /// <summary>
        /// Depth-first walk in which only childless elements are checked for ILeaveFlowBreak; an
        /// element with children is descended into but not itself checked. Each leave and its
        /// target are appended together, keeping the two lists index-aligned even when the target
        /// is null.
        /// </summary>
        private void ScanForLeaves(LanguageElement root, NodeList allNodes)
        {
            NodeList list = (root == null) ? allNodes : root.Nodes;
            if (list != null)
            {
                for (int i = 0; i < list.Count; i++)
                {
                    LanguageElement element = list[i] as LanguageElement;
                    if (element != null)
                    {
                        if (element.NodeCount > 0)
                        {
                            this.ScanForLeaves(element, allNodes);
                        }
                        else
                        {
                            ILeaveFlowBreak flag = element as ILeaveFlowBreak;
                            if (flag != null)
                            {
                                // The label is searched from the whole tree, not from the current
                                // subtree.
                                LanguageElement element2 = this.FindLeaveTarget(flag, allNodes);
                                this._DeferredLeaves.Add(flag);
                                this._DeferredLeaveTargets.Add(element2);
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Depth-first search returning the first Label in tree order whose Name equals the leave's
        /// label, or null. An element with children is not tested itself; only the result from its
        /// children is.
        /// </summary>
        private Label FindLeaveTarget(ILeaveFlowBreak leaveGoto, NodeList nodes)
        {
            for (int i = 0; i < nodes.Count; i++)
            {
                LanguageElement element = nodes[i] as LanguageElement;
                Label label;
                if (element.NodeCount > 0)
                {
                    label = this.FindLeaveTarget(leaveGoto, element.Nodes);
                }
                else
                {
                    label = element as Label;
                }
                if ((label != null) && (label.Name == leaveGoto.Label))
                {
                    return label;
                }
            }
            return null;
        }

        /// <summary>
        /// Convenience overload that discards whether any reversal happened.
        /// </summary>
        private LanguageElementCollection ReverseIfElseBlocks(NodeList nodes)
        {
            bool reversed;
            return this.ReverseIfElseBlocks(nodes, out reversed);
        }

        /// <summary>
        /// Only handles an If whose condition is a LogicalInversion or an inequality
        /// RelationalOperation; otherwise an empty collection is returned. Builds an If with the
        /// condition produced by OptimizeHelper.ReverseCondition whose body is the Else body,
        /// followed by an Else holding the If body, each body reversed recursively.
        /// </summary>
        private LanguageElementCollection GetReversedIfElse(If ifStatement, Else elseStatement)
        {
            LanguageElementCollection result = new LanguageElementCollection();
            if ((ifStatement == null) || (elseStatement == null))
            {
                return result;
            }
            Expression condition = ifStatement.Condition as Expression;
            if (condition == null)
            {
                return result;
            }
            LogicalInversion inversion = condition as LogicalInversion;
            if (inversion == null)
            {
                RelationalOperation relation = condition as RelationalOperation;
                if ((relation == null) || (relation.RelationalOperator != RelationalOperator.Inequality))
                {
                    return result;
                }
            }
            If reversedIf = new If();
            reversedIf.Condition = OptimizeHelper.ReverseCondition(condition, OptimizeHelper.Processor);
            LanguageElementCollection blocks = this.ReverseIfElseBlocks(elseStatement.Nodes);
            foreach (LanguageElement element in blocks)
            {
                reversedIf.AddNode(element);
            }
            result.Add(reversedIf);
            // An empty If body yields no Else, leaving just the reversed If.
            if ((ifStatement.Nodes == null) || (ifStatement.Nodes.Count == 0))
            {
                return result;
            }
            Else reversedElse = new Else();
            blocks = this.ReverseIfElseBlocks(ifStatement.Nodes);
            foreach (LanguageElement element in blocks)
            {
                reversedElse.AddNode(element);
            }
            result.Add(reversedElse);
            return result;
        }

        /// <summary>
        /// Keeps the original If, replacing its body with the optimized version when
        /// OptimizeIfElseBlocks returns one, then appends the optimized Else body as plain
        /// statements after it. Unlike the sibling helpers, missing inputs give null here rather
        /// than an empty collection.
        /// </summary>
        private LanguageElementCollection RemoveElseBlock(If ifStatement, Else elseStatement)
        {
            LanguageElementCollection result = new LanguageElementCollection();
            if ((ifStatement == null) || (elseStatement == null))
            {
                return null;
            }
            result.Add(ifStatement);
            LanguageElementCollection optimized = this.OptimizeIfElseBlocks(ifStatement.Nodes);
            if (optimized != null)
            {
                ifStatement.RemoveAllNodes();
                ifStatement.AddNodes(optimized);
            }
            optimized = this.OptimizeIfElseBlocks(elseStatement.Nodes);
            // When optimizing the Else body yields null, the result holds only the If and the Else
            // body is not appended.
            if (optimized == null)
            {
                return result;
            }
            foreach (LanguageElement element in optimized)
            {
                result.Add(element);
            }
            return result;
        }

        /// <summary>
        /// Builds an If with the condition from OptimizeHelper.ReverseCondition whose body is the
        /// Else's first node, then appends the optimized original If body as following statements.
        /// Only Nodes[0] of the Else goes into the new If. An Else with no nodes gives an empty
        /// collection.
        /// </summary>
        private LanguageElementCollection RemoveIfBlock(If ifStatement, Else elseStatement)
        {
            LanguageElementCollection result = new LanguageElementCollection();
            if ((ifStatement == null) || (elseStatement == null) || (elseStatement.NodeCount < 1))
            {
                return result;
            }
            If reversedIf = new If();
            reversedIf.Condition = OptimizeHelper.ReverseCondition(ifStatement.Condition as Expression, OptimizeHelper.Processor);
            LanguageElement firstElseNode = elseStatement.Nodes[0] as LanguageElement;
            if (firstElseNode != null)
            {
                reversedIf.AddNode(firstElseNode);
            }
            result.Add(reversedIf);
            LanguageElementCollection optimized = this.OptimizeIfElseBlocks(ifStatement.Nodes);
            if (optimized == null)
            {
                return result;
            }
            foreach (LanguageElement element in optimized)
            {
                result.Add(element);
            }
            return result;
        }

        /// <summary>
        /// True when either node's exact type has no priority entry, or the first priority is
        /// strictly lower. Equal priorities give false. Lookup uses the runtime type, so a subclass
        /// does not inherit its base's entry.
        /// </summary>
        private bool IsPriorFlowBreackNode(LanguageElement firstElement, LanguageElement secondElement)
        {
            Type firstType = firstElement.GetType();
            Type secondType = secondElement.GetType();
            return !this._FlowBreakPriorities.ContainsKey(firstType) || !this._FlowBreakPriorities.ContainsKey(secondType) || (this._FlowBreakPriorities[firstType] < this._FlowBreakPriorities[secondType]);
        }

        /// <summary>
        /// Rebuilds a condition bottom-up. Logical operations have both sides processed in place
        /// and are returned as the same object. A negation wrapping another negation or a
        /// relational operation is replaced by OptimizeHelper.ReverseCondition of the inner
        /// expression. Anything else is returned unchanged, or null if it isn't an Expression.
        /// </summary>
        private Expression RemoveRedundantInversions(LanguageElement expression)
        {
            if (expression == null)
            {
                return null;
            }
            if (expression.ElementType == LanguageElementType.LogicalOperation)
            {
                LogicalOperation operation = (LogicalOperation)expression;
                operation.LeftSide = this.RemoveRedundantInversions(operation.LeftSide);
                operation.RightSide = this.RemoveRedundantInversions(operation.RightSide);
                return operation;
            }
            if (expression.ElementType == LanguageElementType.LogicalInversion)
            {
                Expression inner = ((LogicalInversion)expression).Expression;
                // Example: !(a < b) becomes ReverseCondition(a < b), and !!c becomes
                // ReverseCondition(!c).
                if ((inner.ElementType == LanguageElementType.LogicalInversion) || (inner.ElementType == LanguageElementType.RelationalOperation))
                {
                    return OptimizeHelper.ReverseCondition(((LogicalInversion)expression).Expression, OptimizeHelper.Processor);
                }
            }
            return expression as Expression;
        }
    }
}
