/*
 * Rebuilds an AdvancedSwitch from a flat run of if statements that test one variable against
 * constants and jump to labels. Optimize walks the statement list and hands each If to IsSwitch.
 * IsSwitch recurses through IsSwitchCase to collect the matching if blocks and the branch taken
 * when no test matches, then sorts the blocks by label number. GetSwitchStatement groups ifs that
 * share a jump target into Case labels, cuts each body out of the list with GetCaseNodes, adds a
 * default case and turns jumps to the break label into AdvancedBreak. _StrNullCheckingAssignment
 * carries a string null-check from the scan to the builder, and lastElementIndex tells Optimize
 * where to resume.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    partial class SwitchOptimizer : Optimizer {
        /// <summary>
        /// Assignment matched by IsStrNullChecking in a test like if ((s = expr) == null). It is
        /// rewritten on every scan whose first statement is an If with no switch variable yet. When
        /// it is set, GetSwitchStatement takes the switch expression from its right side instead of
        /// from the first if block.
        /// </summary>
        private AssignmentExpression _StrNullCheckingAssignment;

        /// <summary>
        /// Only forwards the declaration cache to Optimizer; no state of this class is set up here.
        /// </summary>
        public SwitchOptimizer(DeclarationCache cache)
            : base(cache) {
        }

        /// <summary>
        /// Accepts a relational test only when its right side can serve as a case label. That is a
        /// primitive literal other than null, or a qualified reference that the cache resolves to a
        /// field of enum type. For example x == 5 passes, x == null fails, a reference to a
        /// non-enum field fails, and a null condition fails.
        /// </summary>
        private bool IsValidRelationalOperation(RelationalOperation ifCondition) {
            if (ifCondition == null)
                return false;
            PrimitiveExpression rightSidePrimitive = ifCondition.RightSide as PrimitiveExpression;
            if (rightSidePrimitive != null) {
                return rightSidePrimitive.PrimitiveType != PrimitiveType.Null;
            }
            // check for enum members
            QualifiedElementReference correctPrimitive = ifCondition.RightSide as QualifiedElementReference;
            if (correctPrimitive != null) {
                IFieldInfo field = OptimizeHelper.Cache.GetDeclaration(correctPrimitive) as IFieldInfo;
                ITypeInfo fieldType = field == null ? null : field.Type;
                return fieldType != null && fieldType.IsEnum;
            }
            return false;
        }

        /// <summary>
        /// Keeps the variable found by the two-argument overload only for an equality test; for !=
        /// or a negated test it returns null. GetSwitchStatement depends on this, so the first
        /// sorted block must be an == test unless a string null-check supplies the expression.
        /// </summary>
        private ElementReferenceExpression GetSwitchVariable(If ifStatement) {
            RelationalOperator tmp;
            ElementReferenceExpression res = GetSwitchVariable(ifStatement, out tmp);
            return tmp == RelationalOperator.Equal ? res : null;
        }

        /// <summary>
        /// The if's first child must be a Goto, whose label is looked up in nodes; an if with no
        /// children or another first statement yields null.
        /// </summary>
        private LanguageElement GetIfTarget(If ifStatement, LanguageElementCollection nodes) {
            if (ifStatement == null || ifStatement.Nodes == null || ifStatement.NodeCount == 0)
                return null;
            Goto gt = ifStatement.Nodes[0] as Goto;
            if (gt == null)
                return null;
            return OptimizeHelper.GetGotoTarget(gt, nodes);
        }

        /// <summary>
        /// Counts distinct jump targets among the blocks and reports through the out value how many
        /// blocks are != tests. For example, take three blocks whose first children print as goto
        /// L1, goto L1 and goto L2, one of them a != test: the method returns 2 with
        /// inequalityBranchCount 1. IsSwitch subtracts the two to judge whether enough real cases
        /// remain.
        /// </summary>
        private int GetDifferentSwitchIfBlocksCount(LanguageElementCollection switchIfBlocks, out int inequalityBranchCount) {
            inequalityBranchCount = 0;
            List<string> blocksLabels = new List<string>();
            for (int i = 0; i < switchIfBlocks.Count; i++) {
                // The printed first child stands for the target, so two gotos to the same label
                // count once.
                string label = switchIfBlocks[i].Nodes[0].ToString();
                RelationalOperator tmp;
                GetCaseExpression(switchIfBlocks[i] as If, out tmp);
                if (tmp == RelationalOperator.Inequality) {
                    inequalityBranchCount++;
                }
                if (!blocksLabels.Contains(label))
                    blocksLabels.Add(label);
            }
            return blocksLabels.Count;
        }

        /// <summary>
        /// Recognizes a null test of the form if ((v = expr) == null), with the assignment bare or
        /// in parentheses. The operator must be == and the right side the null literal. When a
        /// plain variable is assigned an invocation result, that variable must be of type
        /// System.String; other assignments pass without a type check. The out value is null on
        /// every failure.
        /// </summary>
        private bool IsStrNullChecking(If ifStatement, out AssignmentExpression assignment) {
            assignment = null;
            if (ifStatement == null || ifStatement.Condition == null) return false;
            BinaryOperatorExpression binaryExpression = ifStatement.Condition as BinaryOperatorExpression;
            if (binaryExpression == null)
                return false;
            Expression assignmentExpression =
                binaryExpression.BinaryOperator == BinaryOperatorType.AreEqual
                ? binaryExpression.LeftSide
                : null;
            if (assignmentExpression == null)
                return false;
            PrimitiveExpression nullExpression = binaryExpression.RightSide as PrimitiveExpression;
            if (nullExpression == null || !nullExpression.IsNullLiteral) return false;
            if (assignmentExpression.ElementType == LanguageElementType.ParenthesizedExpression) {
                assignment = ((ParenthesizedExpression)assignmentExpression).Expression as AssignmentExpression;
            } else {
                assignment = assignmentExpression as AssignmentExpression;
            }
            var elementReferenceExpression = assignment != null ? assignment.LeftSide as ElementReferenceExpression : null;
            if (elementReferenceExpression != null && assignment.RightSide != null && assignment.RightSide.ElementType == LanguageElementType.InvocationExpression) {
                ITypeInfo type = OptimizeHelper.ElementReferenceTypeInfo[elementReferenceExpression];
                if (type == null || type.FullName != "System.String")
                    assignment = null;
            }
            return assignment != null;
        }

        /// <summary>
        /// Decides recursively whether the statements from index onward continue one switch chain.
        /// The first test fixes switchVarDecl. For == and != tests, an if is appended to
        /// switchIfBlocks only after the rest of the chain is accepted, so the list fills from the
        /// end and IsSwitch sorts it. caseDefaultBranch reports the jump taken when no test
        /// matches, and caseDefaultGotoCount counts such jumps. gtCount counts negated tests. The
        /// first != test sets posibleBreakTarget, which then limits later ones.
        /// </summary>
        private bool IsSwitchCase(int index, ref object switchVarDecl, LanguageElementCollection nodes, LanguageElementCollection switchIfBlocks, ref LanguageElement posibleBreakTarget, out FlowBreak caseDefaultBranch,
                                  ref int gtCount, ref int caseDefaultGotoCount) {
            caseDefaultBranch = null;
            // Running off either end of the list fails the chain, so a chain needs a statement
            // after its last test.
            if (index < 0 || index >= nodes.Count)
                return false;
            LanguageElement curStatement = nodes[index];
            If curIf = curStatement as If;
            if (curIf == null) {
                // A label ends the chain successfully with no default branch; control falls into
                // the code after the tests.
                if (curStatement is Label)
                    return true;
                // Any other statement must be a FlowBreak other than Break or Throw, such as a
                // goto; it becomes the default branch. Ordinary statements end the scan with
                // failure.
                FlowBreak flowBreak = curStatement as FlowBreak;
                if (flowBreak == null || curStatement is Break || curStatement is Throw)
                    return false;

                caseDefaultBranch = flowBreak;
                caseDefaultGotoCount++;
                return true;
            }

            // The null check is tried only while no switch variable is known, that is at the head
            // of the chain. The assigned variable's declaration becomes the switch variable and
            // the check counts as one default jump. The scan then continues at the next statement,
            // whose result is returned.
            if (switchVarDecl == null && IsStrNullChecking(curIf, out _StrNullCheckingAssignment)) {
                switchVarDecl = Cache.GetDeclaration(_StrNullCheckingAssignment.LeftSide);
                if (switchVarDecl == null)
                    return false;
                caseDefaultBranch = curIf.Nodes[0] as FlowBreak;
                caseDefaultGotoCount++;
                return IsSwitchCase(index + 1, ref switchVarDecl, nodes, switchIfBlocks, ref  posibleBreakTarget, out caseDefaultBranch,
                    ref gtCount, ref caseDefaultGotoCount);
            }

            RelationalOperator relOp;
            // Every other if must test a variable, and the overload also reports which relational
            // operator the test uses.
            ElementReferenceExpression switchVariable = GetSwitchVariable(curIf, out relOp);
            if (switchVariable == null)
                return false;
            object tmpSwitchVarDecl = Cache.GetDeclaration(switchVariable);
            if (tmpSwitchVarDecl == null)
                return false;
            // The first test fixes the declaration; a later test on a different declaration object
            // ends the chain with failure.
            if (switchVarDecl == null)
                switchVarDecl = tmpSwitchVarDecl;

            if (tmpSwitchVarDecl != switchVarDecl)
                return false;
            switch (relOp) {
                // For ==, the if is accepted only when the rest of the chain is, and it is added
                // after that check.
                case RelationalOperator.Equal:
                    bool isChild = IsSwitchCase(index + 1, ref switchVarDecl, nodes, switchIfBlocks, ref posibleBreakTarget, out caseDefaultBranch,
                    ref gtCount, ref caseDefaultGotoCount);
                    if (!isChild)
                        return false;
                    switchIfBlocks.Add(curIf);
                    return true;
                // For !=, the fall-through after the if is this case's body and the goto leads on
                // to the next test.
                case RelationalOperator.Inequality:
                    Goto label = curIf.Nodes[0] as Goto;
                    LanguageElement target = null;
                    // not last if statement in the switch, for example,
                    //            if (strPin == "0000")
                    //	{
                    //		return PersonMessage.Seek;
                    //	}
                    //	if (strPin != "1245")
                    //	{
                    //		return PersonMessage.UnknownCode;					*** target of statement below
                    //	}
                    //	return PersonMessage.UnknownPin;
                    if (label != null) {
                        target = OptimizeHelper.GetGotoTarget(label, nodes);
                        int labelTargetIndex = target != null ? nodes.IndexOf(target) : -1;
                        // On the first != test, a goto just before the target label names the
                        // break target: it is the jump that ends this case's body. A later != test
                        // whose label lies past the break target cannot belong to this switch.
                        if (labelTargetIndex > 0 && posibleBreakTarget == null) {
                            posibleBreakTarget = nodes[labelTargetIndex - 1] is Goto ? OptimizeHelper.GetGotoTarget((Goto)nodes[labelTargetIndex - 1], nodes) : null;
                        } else if (labelTargetIndex > nodes.IndexOf(posibleBreakTarget)) {
                            return false;
                        }

                        // With a break target known, the chain resumes at the statement after the
                        // target label, and this if joins the blocks when that succeeds.
                        if (posibleBreakTarget != null && labelTargetIndex >= 0) {
                            object tmpDecl = switchVarDecl;
                            bool res = IsSwitchCase(labelTargetIndex + 1, ref tmpDecl, nodes, switchIfBlocks, ref posibleBreakTarget, out caseDefaultBranch,
                                                    ref gtCount, ref caseDefaultGotoCount);
                            if (res) {
                                switchIfBlocks.Add(curIf);
                                return true;
                            }
                        }
                    }
                    // Otherwise this != test is taken as the last one: its goto becomes the
                    // default branch and is counted like any default jump. Without a resolvable
                    // target the chain fails.
                    if (target == null)
                        return false;
                    caseDefaultBranch = curIf.Nodes[0] as FlowBreak;
                    switchIfBlocks.Add(curIf);
                    caseDefaultGotoCount++;
                    return true;
                // For a negated test, both paths must be chains: the fall-through from the next
                // statement and the code after the if's target label. Both must leave through the
                // same label, either as two AdvancedContinue nodes or as two Goto nodes with equal
                // labels. The second path's jump becomes the default branch. gtCount records the
                // test so IsSwitch can compare it with the number of default jumps.
                case RelationalOperator.NegateResult:
                    LanguageElement targetLabel = IfOptimizer.GetIfTarget(curIf, nodes, false);
                    int targetIndex = nodes.IndexOf(targetLabel);
                    FlowBreak caseBranch = null, defaultBranch = null;
                    gtCount++;
                    bool isMainBranchSwitchCase = IsSwitchCase(index + 1, ref switchVarDecl, nodes, switchIfBlocks, ref posibleBreakTarget, out caseBranch,
                        ref gtCount, ref caseDefaultGotoCount);
                    // The second path is scanned only when the first succeeded and the target was
                    // found; otherwise defaultBranch stays null and the check below fails.
                    if (isMainBranchSwitchCase && targetIndex >= 0)
                        IsSwitchCase(targetIndex + 1, ref switchVarDecl, nodes, switchIfBlocks, ref posibleBreakTarget, out defaultBranch,
                            ref gtCount, ref caseDefaultGotoCount);
                    if (caseBranch == null || defaultBranch == null)
                        return false;
                    if (caseBranch is AdvancedContinue && defaultBranch is AdvancedContinue) {
                        if (((AdvancedContinue)caseBranch).Label != ((AdvancedContinue)defaultBranch).Label)
                            return false;
                    } else {
                        Goto caseContinueGoto = caseBranch as Goto;
                        Goto defaultContinueGoto = defaultBranch as Goto;
                        if (caseContinueGoto == null || defaultContinueGoto == null || caseContinueGoto.Label != defaultContinueGoto.Label)
                            return false;
                    }
                    caseDefaultBranch = defaultBranch;
                    return true;
                default:
                    return false;
            }
        }

        /// <summary>
        /// Runs the scan from startIfStatement and judges whether the result is worth a switch.
        /// Negated-test chains whose default jumps number exactly twice the tests, e.g. gtCount 1
        /// with caseDefaultGotoCount 2, are marked as real switches and accepted at once.
        /// Otherwise, when the default branch is not a top-level statement, at least two distinct
        /// targets must remain after subtracting the != tests. Three targets with one != test pass;
        /// two targets with one != test fail.
        /// </summary>
        private bool IsSwitch(If startIfStatement, LanguageElementCollection nodes, LanguageElementCollection switchIfBlocks, out FlowBreak caseDefaultBranch, out bool isRealySwitch) {
            isRealySwitch = false;
            caseDefaultBranch = null;
            int curStatementIndex = nodes.IndexOf(startIfStatement);
            if (curStatementIndex < 0)
                return false;
            object switchVarDecl = null;
            int caseDefaultGotoCount = 0, gtCount = 0;
            LanguageElement posibleBreakTarget = null;
            bool result = IsSwitchCase(curStatementIndex, ref switchVarDecl, nodes, switchIfBlocks, ref posibleBreakTarget, out caseDefaultBranch,
                ref gtCount, ref caseDefaultGotoCount);
            if (!result)
                return false;
            // Orders blocks by the number in their goto labels; a label not of the form Label_
            // plus digits makes Int32.Parse throw.
            switchIfBlocks.Sort(new SwitchIfBlocksComparer());

            if (gtCount != 0 && gtCount * 2 == caseDefaultGotoCount) {
                isRealySwitch = true;
                return true;
            }

            if (!nodes.Contains(caseDefaultBranch)) {
                int added;
                int all = GetDifferentSwitchIfBlocksCount(switchIfBlocks, out added);
                if (all - added < 2)
                    return false;
            }
            return true;
        }

        /// <summary>
        /// Gathers labels that a case body jumps to but does not contain, as candidates for where
        /// the switch breaks to. Starting after the body's first element, each if whose first child
        /// is a goto out of the branch adds its label once. Each label met inside the body removes
        /// its name. The list is shared across case bodies, and GetSwitchStatement uses it only
        /// when exactly one candidate remains.
        /// </summary>
        private List<string> FindPosibleBreakTargets(LanguageElementCollection branch, List<string> breakLabels) {
            for (int i = 1; i < branch.Count; i++) {
                Label label = branch[i] as Label;
                if (label != null)
                    breakLabels.Remove(label.Name);
                else {
                    If curIf = branch[i] as If;
                    if (curIf != null) {
                        Goto gt = curIf.Nodes[0] as Goto;
                        if (gt != null && OptimizeHelper.GetGotoTarget(gt, branch) == null && !breakLabels.Contains(gt.Label))
                            breakLabels.Add(gt.Label);
                    }
                }
            }
            return breakLabels;
        }

        /// <summary>
        /// Cuts one case body out of nodes, starting with caseBlockStart. Copying stops before the
        /// first node in caseEndNodes, which is another case's start or the default's. It also
        /// stops after a label that code before the case start jumps to. caseBlockEndIndex is where
        /// copying stopped. A trailing goto is then moved after any trailing labels, as Break when
        /// it goes to the break label and as CorrectGoto otherwise; a body that simply falls off
        /// its end also gets a Break.
        /// </summary>
        private LanguageElementCollection GetCaseNodes(bool isDefaultBranch, LanguageElement caseBlockStart, LanguageElement defaultNodeStart,
                                                       LanguageElementCollection nodes, LanguageElementCollection caseEndNodes,
                                                       ref Goto breakGoto, out int caseBlockEndIndex, List<string> breakTargetCandidates) {
            LanguageElementCollection res = new LanguageElementCollection();
            caseBlockEndIndex = -1;
            if (caseBlockStart == null)
                return res;
            res.Add(caseBlockStart);
            int caseBlockStartIndex = nodes.IndexOf(caseBlockStart);
            if (caseBlockStartIndex < 0)
                return res;
            // A non-default case starting at an if placed after the default branch's if gets no
            // body: it only breaks, and its name is offered as a break target candidate.
            if (!isDefaultBranch && caseBlockStart.ElementType == LanguageElementType.If) {
                int defaultBranchStartIndex = defaultNodeStart != null && defaultNodeStart.ElementType == LanguageElementType.If ? nodes.IndexOf(defaultNodeStart) : -1;
                if (defaultBranchStartIndex > 0 && caseBlockStartIndex > defaultBranchStartIndex) {
                    breakTargetCandidates.Add(caseBlockStart.Name);
                    res.Add(new Break());
                    return res;
                }
            }

            for (int i = caseBlockStartIndex + 1; i < nodes.Count; i++) {
                LanguageElement caseNode = nodes[i];
                // The index is updated before the stop test, so when the loop runs to the end of
                // nodes it holds the last index.
                caseBlockEndIndex = i;
                if (caseEndNodes.Contains(caseNode))
                    break;
                res.Add(caseNode);
                Label label = caseNode as Label;
                // The label was added to the body before this test, so it stays as the body's last
                // node.
                if (label != null && OptimizeHelper.FindJumpForLabel(label, nodes, 0, nodes.IndexOf(caseBlockStart)) != null)
                    break;
            }
            breakTargetCandidates = FindPosibleBreakTargets(res, breakTargetCandidates);
            if (res == null || res.Count == 0)
                return res;
            LanguageElement beforeLabelTarget = null;
            int beforeLabelIndex;
            // Walks back over trailing labels to the last real statement; for [L3, x = 1, goto L9,
            // L10] it stops at goto L9 with beforeLabelIndex 2.
            for (beforeLabelIndex = res.Count - 1; beforeLabelIndex >= 0 && (beforeLabelTarget = res[beforeLabelIndex]) is Label; beforeLabelIndex--) { }
            Goto beforeLabelGotoStatement = beforeLabelTarget as Goto;
            // A trailing flow break that is not a goto leaves the body as it stands, with nothing
            // appended.
            if (OptimizeHelper.IsFlowBreakNode(beforeLabelTarget)) {
                if (beforeLabelGotoStatement == null) // Return(;) etc...
                    return res;
                // The first case ending in a goto supplies the break goto when none is known yet.
                // The goto is taken out here and re-added below in normalized form.
                if (breakGoto == null)
                    breakGoto = beforeLabelGotoStatement;
                if (beforeLabelIndex >= 0)
                    res.RemoveAt(beforeLabelIndex);
            }

            // With the break goto at Label_20, a body ending in goto Label_20 gets Break, while
            // one ending in goto Label_35 gets CorrectGoto Label_35.
            if (beforeLabelGotoStatement != null && breakGoto != null && beforeLabelGotoStatement.Label != breakGoto.Label)
                res.Add(new CorrectGoto { Label = beforeLabelGotoStatement.Label });
            else
                res.Add(new Break());
            return res;
        }
        /// <summary>
        /// Sorts the stop labels by number, which reorders the caller's collection. It accepts
        /// label only when it is found and is not first after sorting: index 0 or -1 gives false.
        /// Non-label elements sort before all labels.
        /// </summary>
        private bool IsValidDefaultNodeStart(LanguageElementCollection caseEndNodes, LanguageElement label) {
            caseEndNodes.Sort(new LabelNameComparer());
            int index = caseEndNodes.IndexOf(label);
            // correctness for simple case
            // switch (a)
            // {
            //    case 1:
            //        label_0
            //    case 2:
            //    case 3:
            //        <exit>
            //    default:                         <= (LAB_0008d9)
            return index > 0;
        }


        /// <summary>
        /// Rewrites jumps among the direct children of each case. A goto to the break label becomes
        /// AdvancedBreak, as does such a goto that is an if's first child. A goto to a label that
        /// IsSwitchBlockLabel reports, and that lies outside this case, becomes a CorrectGoto; that
        /// label is swapped for a CorrectLabel in its parent. Statements nested deeper than an if's
        /// first child are not visited.
        /// </summary>
        private void ReplaceGotosBySwitchBreaksIfNeed(AdvancedSwitch switchStatement, String breakLabelName) {
            if (string.IsNullOrEmpty(breakLabelName))
                return;
            foreach (LanguageElement curNode in switchStatement.Nodes) {
                if (curNode.NodeCount == 0)
                    continue;
                NodeList nodes = curNode.Nodes;
                for (int i = 0; i < nodes.Count; i++) {
                    Goto node = nodes[i] as Goto;
                    if (node != null) {
                        if (node.Label == breakLabelName)
                            curNode.ReplaceNode(node, new AdvancedBreak(breakLabelName));
                        Label breakGotoLabel;
                        if (switchStatement.IsSwitchBlockLabel(node.Label, out breakGotoLabel) && !nodes.Contains(breakGotoLabel)) {
                            if (breakGotoLabel.Parent != null)
                                breakGotoLabel.Parent.ReplaceNode(breakGotoLabel, new CorrectLabel { Name = breakGotoLabel.Name });
                            curNode.ReplaceNode(node, new CorrectGoto { Label = node.Label });
                        }
                    } else {
                        If curIf = nodes[i] as If;
                        Goto gt = null;
                        if (curIf != null && (gt = curIf.Nodes[0] as Goto) != null && gt.Label == breakLabelName)
                            curIf.ReplaceNode(gt, new AdvancedBreak(breakLabelName));
                    }
                }
            }
        }

        /// <summary>
        /// Break jumps are rewritten first, so the tree optimizer sees AdvancedBreak rather than
        /// gotos. Each case's children are then detached, run through OptimizeHelper.OptimizeTree
        /// with the same cache, and attached again, so patterns inside case bodies are optimized as
        /// well.
        /// </summary>
        private void OptimizeBranches(AdvancedSwitch switchStatement, string breakLabelName) {
            ReplaceGotosBySwitchBreaksIfNeed(switchStatement, breakLabelName);
            foreach (LanguageElement curNode in switchStatement.Nodes) {
                if (curNode.NodeCount == 0)
                    continue;
                LanguageElementCollection nodes = LanguageElementCollection.FromNodeList(curNode.Nodes);
                curNode.RemoveNodes(nodes);
                nodes = OptimizeHelper.OptimizeTree(nodes, Cache);
                curNode.AddNodes(nodes);
            }
        }
        /// <summary>
        /// Finds the first Case in a group that already holds statements and returns its position
        /// in its parent. GetSwitchStatement inserts a new Case at that position, so later cases
        /// reaching an already built body share it by falling through.
        /// </summary>
        private bool CaseGroupAlreadyHasNodes(LanguageElementCollection caseBlocks, out int caseWithNodesIdx) {
            caseWithNodesIdx = -1;
            foreach (Case caseElement in caseBlocks) {
                if (caseElement != null && caseElement.NodeCount > 0) {
                    caseWithNodesIdx = caseElement.Parent.Nodes.IndexOf(caseElement);
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// The element at the found index is defaultNodeStart itself, so the result is
        /// defaultNodeStart when it is a Goto present in nodes and null otherwise. That goto seeds
        /// the break goto for every case body.
        /// </summary>
        private Goto GetBreakGotoFromDefaultBranch(LanguageElementCollection nodes, LanguageElement defaultNodeStart) {
            if (nodes == null || defaultNodeStart == null)
                return null;
            int indexOfDefaultNode = nodes.IndexOf(defaultNodeStart);
            if (indexOfDefaultNode < 0 || indexOfDefaultNode >= nodes.Count)
                return null;
            Goto breakGoto = nodes[indexOfDefaultNode] as Goto;
            return breakGoto;
        }

        /// <summary>
        /// Builds the AdvancedSwitch from the sorted blocks, or returns null when the layout does
        /// not fit. It picks the switch expression and checks that the default jump sits just
        /// before the first case body. It then groups consecutive ifs sharing a target into one
        /// Case group with one body and turns ifs that jump to the default start into empty cases
        /// before the default. Finally it builds the default body, drops weak switches and rewrites
        /// break jumps. lastElementIndex returns the furthest index any body reached.
        /// </summary>
        private LanguageElement GetSwitchStatement(LanguageElementCollection switchIfBlocks, bool isRealySwitch, LanguageElementCollection nodes, LanguageElement gotoDefaultCase, LanguageElement defaultNodeStart, out int lastElementIndex) {
            lastElementIndex = -1;
            ElementReferenceExpression switchExpression = null;
            if (_StrNullCheckingAssignment != null)
                switchExpression = _StrNullCheckingAssignment.RightSide as ElementReferenceExpression;
            else
                switchExpression = GetSwitchVariable(switchIfBlocks[0] as If);
            // A chain whose first sorted block is not an == test, or whose expression fails
            // IsValidType, yields null here.
            if (switchExpression == null || !IsValidType(switchExpression))
                return null;
            AdvancedSwitch switchStatement = new AdvancedSwitch();
            switchStatement.Expression = switchExpression;

            // These are the nodes where case bodies end: the default start and each distinct
            // target of the if gotos. labelTargetCount becomes the smallest index among the goto
            // targets, where the first body begins.
            LanguageElementCollection lastConditionLabels = new LanguageElementCollection();
            if (defaultNodeStart != null)
                lastConditionLabels.Add(defaultNodeStart);

            int labelTargetCount = nodes.Count;
            for (int i = 0; i < switchIfBlocks.Count; i++) {
                If ifBlock = switchIfBlocks[i] as If;
                Goto ifContinueGoto = ifBlock.Nodes[0] as Goto;
                if (ifContinueGoto != null) {
                    LanguageElement gotoLabelTarget = OptimizeHelper.GetGotoTarget(ifContinueGoto, nodes);
                    if (gotoLabelTarget != null && !lastConditionLabels.Contains(gotoLabelTarget)) {
                        labelTargetCount = Math.Min(labelTargetCount, nodes.IndexOf(gotoLabelTarget));
                        lastConditionLabels.Add(gotoLabelTarget);
                    }
                }
            }

            // With ifs at 0 to 2, the default goto at 3 and the first target label at 4, the check
            // passes because 3 equals 4 - 1.
            int defaultBranchIndex = nodes.IndexOf(gotoDefaultCase);
            if (defaultBranchIndex >= 0) { // void Foo (int i) { switch(i) { case 1: return; } return;}
                if (defaultBranchIndex != labelTargetCount - 1)
                    return null;
            }
            Dictionary<LanguageElement, LanguageElementCollection> labelCases = new Dictionary<LanguageElement, LanguageElementCollection>();
            List<string> posibleBreakTargetLabels = new List<string>();
            LanguageElementCollection defaultBranchPossibleLabels = new LanguageElementCollection();
            Goto breakGoto = GetBreakGotoFromDefaultBranch(nodes, defaultNodeStart);

            // Each outer pass takes one run of consecutive ifs that lead to the same place. For ==
            // that place is the goto target; for != it is the statement right after the if. The
            // run ends at an if without a goto, at a change of target or at a null target.
            for (int gotoDefaultCaseIndex = 0; gotoDefaultCaseIndex < switchIfBlocks.Count; gotoDefaultCaseIndex++) {
                If curIf = null;
                LanguageElement previousLabelTarget = null;
                Case block = null;
                int curIndex = gotoDefaultCaseIndex;
                for (; curIndex < switchIfBlocks.Count; curIndex++) {
                    curIf = switchIfBlocks[curIndex] as If;
                    RelationalOperator relOp;
                    Expression caseExpr = GetCaseExpression(curIf, out relOp);
                    Goto gt = curIf.Nodes[0] as Goto;
                    if (gt == null)
                        break;
                    LanguageElement ifLabelTarget = null;
                    if (relOp == RelationalOperator.Equal)
                        ifLabelTarget = OptimizeHelper.GetGotoTarget(gt, nodes);
                    else if (relOp == RelationalOperator.Inequality)
                        ifLabelTarget = nodes[nodes.IndexOf(curIf) + 1];
                    if (previousLabelTarget == null)
                        previousLabelTarget = ifLabelTarget;
                    if (previousLabelTarget != ifLabelTarget || ifLabelTarget == null)
                        break;
                    // A run leading to the default start makes no Case here. Its if is kept for
                    // the value cases placed before default, and the outer index moves up to it.
                    if (ifLabelTarget == defaultNodeStart) {
                        defaultBranchPossibleLabels.Add(curIf);
                        gotoDefaultCaseIndex = curIndex;
                        previousLabelTarget = null;
                        break;
                    }

                    // Each if in the run becomes a Case with its test value, grouped in labelCases
                    // by target.
                    block = new Case();
                    block.Expression = caseExpr;
                    if (labelCases.ContainsKey(previousLabelTarget))
                        labelCases[previousLabelTarget].Add(block);
                    else
                        labelCases.Add(previousLabelTarget, new LanguageElementCollection { block });
                }
                LanguageElementCollection labelCase = null;
                if (previousLabelTarget == null || !labelCases.TryGetValue(previousLabelTarget, out labelCase) || labelCase == null || labelCase.Count == 0)
                    continue;

                int index;
                // If an earlier run already built this target's body, only the last Case of this
                // run is inserted before it and falls through into it. Otherwise all of the run's
                // cases are added, and the body is cut once and attached to the last Case.
                if (CaseGroupAlreadyHasNodes(labelCase, out index) && index >= 0) {
                    switchStatement.InsertNode(index, block);
                } else {
                    switchStatement.AddCaseStatements(labelCase);
                    int caseNodesEndIndex;
                    LanguageElementCollection caseNodes = GetCaseNodes(false, previousLabelTarget, defaultNodeStart, nodes, lastConditionLabels, ref breakGoto, out caseNodesEndIndex, posibleBreakTargetLabels);
                    if (caseNodesEndIndex > lastElementIndex)
                        lastElementIndex = caseNodesEndIndex;
                    block.AddNodes(caseNodes);
                }
                if (!switchStatement.SwitchBlockLabels.Contains(previousLabelTarget as Label))
                    switchStatement.SwitchBlockLabels.Add(previousLabelTarget as Label);
                // The next pass starts at the if that broke the run: a run over blocks 0 and 1
                // that stopped at 2 sets the index to 1, and the loop increment moves it to 2.
                gotoDefaultCaseIndex = curIndex - 1;
            }
            // With no break goto, a single candidate label collected from the case bodies becomes
            // the break target; none or several leave it unset.
            string newBreakTargetLabel = breakGoto == null && posibleBreakTargetLabels.Count == 1 ? posibleBreakTargetLabels[0] : null;
            if (newBreakTargetLabel != null) {
                breakGoto = new Goto();
                breakGoto.Label = newBreakTargetLabel;
            }
            Case defaultCase = null;
            // Ifs that jumped to the default start become value cases with no body, added before
            // the default case so they share its code.
            for (int i = 0; i < defaultBranchPossibleLabels.Count; i++) {
                RelationalOperator relOp;
                Expression caseExpr = GetCaseExpression(defaultBranchPossibleLabels[i] as If, out relOp);
                defaultCase = new Case();
                defaultCase.Expression = caseExpr;
                switchStatement.AddCaseStatement(defaultCase);
            }
            // A default body is built when the default start is known and the break goto leads
            // elsewhere. The break target is added as a stop node so the default body ends there.
            if (defaultNodeStart != null && breakGoto != null && defaultNodeStart != OptimizeHelper.GetGotoTarget(breakGoto, nodes)) { //Correct default
                var gotoTarget = OptimizeHelper.GetGotoTarget(breakGoto, nodes);
                if (gotoTarget != null)
                    lastConditionLabels.Add(gotoTarget);
                defaultCase = new Case();
                defaultCase.IsDefault = true;
                int caseNodesEndIndex;
                LanguageElementCollection caseNodes = GetCaseNodes(true, defaultNodeStart, defaultNodeStart, nodes, lastConditionLabels, ref breakGoto, out caseNodesEndIndex, posibleBreakTargetLabels);
                defaultCase.AddNodes(caseNodes);
                switchStatement.AddCaseStatement(defaultCase);
                if (!switchStatement.SwitchBlockLabels.Contains(defaultNodeStart as Label))
                    switchStatement.SwitchBlockLabels.Add(defaultNodeStart as Label);
                if (caseNodesEndIndex > lastElementIndex)
                    lastElementIndex = caseNodesEndIndex;
            } else if (breakGoto == null || !IsValidDefaultNodeStart(lastConditionLabels, defaultNodeStart) || defaultNodeStart == OptimizeHelper.GetGotoTarget(breakGoto, nodes)) {  // !void Foo (int i) { switch(i) { case 1: return; } return;}
                if (defaultCase != null)// correct valid C# code (CS0163)
                    defaultCase.AddNode(new Break());
            }
            // With no case body nothing was consumed, so the chain stays as ifs. A switch with
            // fewer than two bodies is also dropped unless it was marked as a real switch.
            if (lastElementIndex < 0)
                return null;
            if (IsUnnecessarySwitch(switchStatement, isRealySwitch))
                return null;
            switchStatement.BreakGoto = breakGoto;
            OptimizeBranches(switchStatement, breakGoto != null ? breakGoto.Label : newBreakTargetLabel);
            return switchStatement;
        }

        /// <summary>
        /// Counts cases that hold statements; fewer than two, e.g. one body plus empty labels,
        /// means the switch adds nothing over the ifs. A chain marked as a real switch is kept
        /// regardless.
        /// </summary>
        private bool IsUnnecessarySwitch(Switch switchStaement, bool isRealySwitch) {
            if (isRealySwitch)
                return false;
            int casesCount = 0;
            for (int i = 0; i < switchStaement.NodeCount; i++) {
                Case caseDeclaration = switchStaement.Nodes[i] as Case;
                if (caseDeclaration != null && caseDeclaration.NodeCount > 0)
                    casesCount++;
            }
            if (casesCount >= 2)
                return false;
            return true;
        }
        /// <summary>
        /// Copies statements to the result, replacing an if that starts a switch chain with the
        /// built switch. Ifs that form no chain, or whose switch cannot be built, are copied
        /// unchanged.
        /// </summary>
        public override LanguageElementCollection Optimize(LanguageElementCollection nodes) {
            LanguageElementCollection result = new LanguageElementCollection();
            for (int i = 0; i < nodes.Count; i++) {
                LanguageElement node = nodes[i];
                if (node.ElementType != LanguageElementType.If)
                    result.Add(node);
                else {
                    FlowBreak caseDefaultBranch = null;
                    LanguageElementCollection switchIfBlocks = new LanguageElementCollection();
                    bool isRealySwitch = false;
                    if (!IsSwitch(node as If, nodes, switchIfBlocks, out caseDefaultBranch, out isRealySwitch)) {
                        result.Add(node);
                        continue;
                    }
                    // When the default branch is a goto, the default start is its target;
                    // otherwise IfOptimizer.ConvertTargetIfNeed derives it from the starting if
                    // and the branch.
                    LanguageElement target;
                    if (caseDefaultBranch is Goto) {
                        target = OptimizeHelper.GetGotoTarget(caseDefaultBranch as Goto, nodes);
                    } else {
                        target = IfOptimizer.ConvertTargetIfNeed(node as If, caseDefaultBranch, nodes);
                    }
                    int lastElementIndex;
                    LanguageElement switchStatement = GetSwitchStatement(switchIfBlocks, isRealySwitch, nodes, caseDefaultBranch, target, out lastElementIndex);
                    if (switchStatement == null) {
                        result.Add(node);
                        continue;
                    }
                    // Nodes up to lastElementIndex now live inside the switch and are skipped. A
                    // label at that index is kept because later code may still jump to it, and the
                    // loop increment continues after it.
                    result.Add(switchStatement);
                    if (nodes[lastElementIndex] is Label)
                        result.Add(nodes[lastElementIndex]);
                    i = lastElementIndex;
                }
            }
            return result;
        }
        /// <summary>
        /// Orders if blocks by the number after Label_ in their goto labels, e.g. Label_7 before
        /// Label_12; blocks whose first child is not a goto sort first. Both arguments must be ifs
        /// with a first child.
        /// </summary>
        internal class SwitchIfBlocksComparer : IComparer {
            public int Compare(object x, object y) {
                If ifX = x as If, ifY = y as If;
                Goto gotoX = ifX.Nodes[0] as Goto, gotoY = ifY.Nodes[0] as Goto;
                string labelX = gotoX != null ? gotoX.Label : null;
                string labelY = gotoY != null ? gotoY.Label : null;

                if (labelX == null && labelY == null)
                    return 0;
                if (labelX == null)
                    return -1;
                if (labelY == null)
                    return 1;
                int labelXCode = Int32.Parse(labelX.Replace("Label_", ""));
                int labelYCode = Int32.Parse(labelY.Replace("Label_", ""));
                return Math.Sign(labelXCode - labelYCode);
            }
        }

        /// <summary>
        /// Orders labels by the number after Label_ in their names, with non-label elements first;
        /// a name without that form makes Int32.Parse throw.
        /// </summary>
        internal class LabelNameComparer : IComparer {
            public int Compare(object x, object y) {
                Label labelX = x as Label;
                Label labelY = y as Label;

                if (labelX == null && labelY == null)
                    return 0;
                if (labelX == null)
                    return -1;
                if (labelY == null)
                    return 1;
                String nameX = labelX.Name;
                String nameY = labelY.Name;
                int labelXCode = Int32.Parse(nameX.Replace("Label_", ""));
                int labelYCode = Int32.Parse(nameY.Replace("Label_", ""));
                return Math.Sign(labelXCode - labelYCode);
            }
        }
    }
}
