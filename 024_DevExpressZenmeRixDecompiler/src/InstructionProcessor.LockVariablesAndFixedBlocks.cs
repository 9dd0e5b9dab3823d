/*
 * Recognizes two statement shapes in a parsed syntax tree. The first is the Monitor.Enter / try /
 * finally Monitor.Exit shape used for lock statements. The second is the assign-use-reset pattern
 * of pinned variables, which is folded into Fixed statements. FindFixedBlocks drives the fixed
 * work. For each pinned variable, GetPinnedReferences gathers every reference, FindCommonRoot and
 * GetFixedInfo locate the statement range that uses it, and ExtractExpression and GetFixedEnd mark
 * where the pin and the body begin and end. CreateFixedStatements then merges adjacent ranges that
 * pin the same pointer type and moves each body into a new Fixed node. Indices are always looked
 * up again by node identity because each rewrite shifts the sibling lists.
 */
namespace DevExpress.ZenmeRix.Decompiler {
    using System;
    using System.Collections.Generic;
    using DevExpress.SolriNex.StructuralParser;
    using DevExpress.ZenmeRix.MetaData;

    public partial class InstructionProcessor {
        /// <summary>
        /// Returns the locked object expression and sets innerVariableRef to the variable that
        /// holds it. The Enter call is looked for first as the try's first statement, then two
        /// statements before the try. When the first Enter argument is a plain reference, both
        /// results are that same reference. When it is an assignment such as t = obj, the result is
        /// obj and innerVariableRef is t.
        /// </summary>
        private Expression GetPossibleLockVarReference(NodeList allNodes, Try tryStatement, out Expression innerVariableRef) {
            innerVariableRef = null;
            if(tryStatement == null || tryStatement.NodeCount == 0)
                return null;
            MethodCall methodCall = tryStatement.Nodes[0] as MethodCall;
            if(!IsThreadingMonitorEnterMethodCall(methodCall)) {
                // Two statements before the try; when the try is near the start of allNodes, the
                // search moves to the try's parent list instead.
                int index = allNodes.IndexOf(tryStatement) - 2;
                if(index < 0 && tryStatement.Parent != null) {
                    allNodes = tryStatement.Parent.Nodes;
                    index = allNodes.IndexOf(tryStatement) - 2;
                }
                if(index >= 0)
                    methodCall = allNodes[index] as MethodCall;
                if(!IsThreadingMonitorEnterMethodCall(methodCall))
                    return null;
            }
            if(methodCall.Arguments == null || methodCall.Arguments.Count == 0)
                return null;
            Expression temp = methodCall.Arguments[0];
            if(temp.ElementType == LanguageElementType.ElementReferenceExpression)
                return innerVariableRef = temp;
            AssignmentExpression assignment = temp as AssignmentExpression;
            if(assignment == null)
                return null;
            innerVariableRef = assignment.LeftSide as ElementReferenceExpression;
            return assignment.RightSide;
        }

        /// <summary>
        /// Mirror of the Enter search for the finally side. The Exit call may be the first finally
        /// statement or the single statement inside an If that comes first. It only counts when its
        /// qualifier resolves to the Monitor.Exit method, and the result is its first argument when
        /// that is a reference.
        /// </summary>
        private Expression GetPossibleExitVarReference(Finally finallyStatement) {
            if(finallyStatement == null || finallyStatement.NodeCount == 0)
                return null;
            MethodCall methodCall = finallyStatement.Nodes[0] as MethodCall;
            if(methodCall == null) {
                If ifStatement = finallyStatement.Nodes[0] as If;
                if(ifStatement != null && ifStatement.NodeCount == 1)
                    methodCall = ifStatement.Nodes[0] as MethodCall;
            }
            if(methodCall == null || methodCall.Arguments == null || methodCall.ArgumentsCount == 0)
                return null;
            MethodReferenceExpression methodReference = methodCall.Qualifier as MethodReferenceExpression;
            if(methodReference == null)
                return null;
            object method = _Cache.GetDeclaration(methodReference);
            if(!IsThreadingMonitorExitMethod(method as IMethodInfo))
                return null;
            return methodCall.Arguments[0] as ElementReferenceExpression;
        }

        /// <summary>
        /// Collects the references of a pinned variable plus, recursively, the references of every
        /// variable that is assigned straight from one of them (v2 = p pulls in all uses of v2).
        /// iteratedVars stops cycles such as a = b; b = a, and a variable seen a second time
        /// contributes null, which the caller skips.
        /// </summary>
        private ExpressionList GetPinnedReferences(Variable variable, List<Variable> iteratedVars = null) {
            if(variable is null)
                return null;
            if(iteratedVars is null)
                iteratedVars = new List<Variable>();
            if(iteratedVars.Contains(variable))
                return null;
            iteratedVars.Add(variable);
            ExpressionList references = _References[variable];
            ExpressionList result = new ExpressionList();
            result.AddRange(references);
            foreach(ElementReferenceExpression expr in references) {
                Assignment forwardAssignment = expr.GetParent(LanguageElementType.Assignment) as Assignment;
                // Only a forward copy counts, where the reference is the whole right side; a
                // reference nested deeper in the expression does not extend the pinned range.
                if(forwardAssignment != null && forwardAssignment.Expression == expr) {
                    Variable newVariable = Cache.GetDeclaration(forwardAssignment.LeftSide) as Variable;
                    if(newVariable != null) {
                        ExpressionList list = GetPinnedReferences(newVariable, iteratedVars);
                        if(list != null)
                            result.AddRange(list);
                    }
                }
            }
            return result;
        }

        private List<LanguageElement> ExpressionsToList(ExpressionList list) {
            List<LanguageElement> result = new List<LanguageElement>();
            foreach(LanguageElement element in list) {
                result.Add(element);
            }
            return result;
        }

        private LanguageElementCollection FindFixedBlocks(LanguageElementCollection allNodes) {
            // The nodes are placed under a temporary Method so that top-level statements also have
            // a common parent for FindCommonRoot and a Root list to rewrite; the rewritten list is
            // read back from it at the end.
            Method fictiveRoot = new Method();
            fictiveRoot.AddNodes(allNodes);
            List<FixedInfo> fixedInfoList = new List<FixedInfo>();
            for(int i = 0; i < _Variables.Count; i++) {
                Variable variable = _Variables[i];
                if(variable is PinnedVariable) {
                    List<LanguageElement> refs = ExpressionsToList(GetPinnedReferences(variable, null));
                    Dictionary<LanguageElement, List<LanguageElement>> parents;
                    int commonRootIndex;
                    LanguageElement commonRoot = FindCommonRoot(fictiveRoot, refs, out parents, out commonRootIndex);
                    // If any pinned variable's references share no root, the whole pass is
                    // abandoned and the input list is returned, including fixed infos already
                    // collected.
                    if(commonRoot == null)
                        return allNodes;
                    FixedInfo fixedInfo = GetFixedInfo(fictiveRoot, commonRoot, commonRootIndex, parents);
                    if(fixedInfo is null)
                        continue;
                    fixedInfoList.Add(fixedInfo);
                }
            }
            CreateFixedStatements(fixedInfoList);
            allNodes = OptimizeHelper.GetNodes(fictiveRoot);
            return allNodes;
        }

        /// <summary>
        /// Once a Fixed node replaces a range, the old End node is no longer in the root, so every
        /// pending info that ended on it is pointed at the Fixed node. This keeps their IndexOf
        /// lookups valid.
        /// </summary>
        private void CorrectAllFixedEndIfNeed(FixedInfo fixedInfo, Fixed fixedStatement, List<FixedInfo> fixedInfoList) {
            if(fixedInfo == null || fixedInfoList == null)
                return;
            foreach(FixedInfo fi in fixedInfoList) {
                if(fi != null && fi.End == fixedInfo.End) {
                    fi.End = fixedStatement;
                }
            }
        }

        /// <summary>
        /// Detaches the trailing pinned = 0 statement that closes a range, so it does not survive
        /// next to the new Fixed node.
        /// </summary>
        private void RemoveZeroAssignment(FixedInfo fixedInfo) {
            if(fixedInfo == null)
                return;
            if(fixedInfo.EndingZeroAssignment == null)
                return;
            LanguageElement parent = fixedInfo.EndingZeroAssignment.Parent;
            if(parent != null) {
                parent.RemoveNode(fixedInfo.EndingZeroAssignment);
                fixedInfo.EndingZeroAssignment.SetParent(null);
            }
        }

        /// <summary>
        /// Sorting first fixes which info becomes the outer one when ranges cross. Each pass takes
        /// the head of the list and absorbs all crossing infos into one Fixed with several pins.
        /// Example: root [a, p=x, b, c, p=0], Start index 1, NodesStartOffset 1, End index 3 (c,
        /// after CorrectFixedEnd). That gives body range 2..3; nodes 1..3 are removed, b and c go
        /// into the Fixed, which is inserted at index 1, and p=0 is then detached.
        /// </summary>
        private void CreateFixedStatements(List<FixedInfo> fixedInfoList) {
            fixedInfoList.Sort(new FixedComparer());
            while(fixedInfoList.Count > 0) {
                FixedInfo fInfo = fixedInfoList[0];
                LanguageElementCollection pins = new LanguageElementCollection() { fInfo.Expression };
                int crossedListIndex = -1;
                fixedInfoList.RemoveAt(0);
                int indexStart = fInfo.Root.Nodes.IndexOf(fInfo.Start);
                int indexEnd = fInfo.Root.Nodes.IndexOf(fInfo.End);
                // nodesStartOffset and nodesEndOffset are absolute indices of the first and last
                // body statements. Statements outside them, such as the pin assignment, are
                // dropped.
                int nodesStartOffset = indexStart + fInfo.NodesStartOffset;
                int nodesEndOffset = indexEnd - GetEndNodesCorrection(fInfo);
                while((crossedListIndex = GetCrossedFixedInfoIndex(fInfo, fixedInfoList)) >= 0) {
                    FixedInfo crossedFInfo = fixedInfoList[crossedListIndex];
                    fixedInfoList.RemoveAt(crossedListIndex);
                    // Absorbed pins go to the front. The overall range widens to cover both infos,
                    // while the body range narrows to what lies inside both.
                    pins.Insert(0, crossedFInfo.Expression);
                    indexStart = Math.Min(indexStart, crossedFInfo.Root.Nodes.IndexOf(crossedFInfo.Start));
                    indexEnd = Math.Max(indexEnd, crossedFInfo.Root.Nodes.IndexOf(crossedFInfo.End));
                    nodesStartOffset = Math.Max(nodesStartOffset, crossedFInfo.Root.Nodes.IndexOf(crossedFInfo.Start) + crossedFInfo.NodesStartOffset);
                    nodesEndOffset = Math.Min(nodesEndOffset, crossedFInfo.Root.Nodes.IndexOf(crossedFInfo.End) - GetEndNodesCorrection(crossedFInfo));
                    RemoveZeroAssignment(crossedFInfo);
                }
                Fixed fixedStatement = new Fixed(pins);
                for(int i = indexStart; i <= indexEnd; i++) {
                    // Always reads at indexStart because each RemoveNode shifts the next node
                    // down; i only counts positions against the body range.
                    LanguageElement curNode = fInfo.Root.Nodes[indexStart] as LanguageElement;
                    fInfo.Root.RemoveNode(curNode);
                    if(!fInfo.WrappedInTryFinally && i >= nodesStartOffset && i <= nodesEndOffset)
                        fixedStatement.AddNode(curNode);
                }
                // For a range wrapped in try/finally, the body is taken from the try's own
                // statements after the pin statements, and the removed outer nodes are discarded.
                if(fInfo.WrappedInTryFinally) {
                    LanguageElementCollection wrappedTryStatements = OptimizeHelper.GetNodes(fInfo.WrappingTry);
                    fInfo.WrappingTry.RemoveAllNodes();
                    for(int i = fInfo.NodesStartOffset; i < wrappedTryStatements.Count; i++) {
                        fixedStatement.AddNode(wrappedTryStatements[i]);
                    }
                }
                fInfo.Root.InsertNode(indexStart, fixedStatement);
                RemoveZeroAssignment(fInfo);
                CorrectAllFixedEndIfNeed(fInfo, fixedStatement, fixedInfoList);
            }
        }

        /// <summary>
        /// True for an assignment of a literal zero, null or null-valued primitive to a pinned
        /// variable, which is the statement that ends a pinned range.
        /// </summary>
        private bool IsPinnedZeroAssignment(Assignment assignment) {
            if(assignment == null)
                return false;
            PrimitiveExpression rightSide = assignment.Expression as PrimitiveExpression;
            if(rightSide == null)
                return false;
            PinnedVariable leftSide = Cache.GetDeclaration(assignment.LeftSide) as PinnedVariable;
            if(leftSide == null)
                return false;
            return rightSide.Name == "0" || rightSide.Name == "null" || rightSide.Name == "'0x000'" ||
                   rightSide.IsNullLiteral || rightSide.PrimitiveValue == null;
        }

        /// <summary>
        /// Returns 1 when End is the zero reset of the same pinned variable, so the reset is left
        /// out of the body; otherwise 0.
        /// </summary>
        private int GetEndNodesCorrection(FixedInfo fixedInfo) {
            Assignment fixedEnd = fixedInfo.End as Assignment;
            if(fixedEnd != null && fixedEnd.LeftSide.Name == ((AssignmentExpression)fixedInfo.Expression).LeftSide.Name) {
                return !IsPinnedZeroAssignment(fixedEnd) ? 0 : 1;
            }
            return 0;
        }

        /// <summary>
        /// Skips Label nodes so a label between two pin statements does not stop them being seen as
        /// adjacent. The result may equal nodes.Count.
        /// </summary>
        private int GetPosSkipingLabels(int index, NodeList nodes) {
            if(nodes == null)
                return index;
            while(index < nodes.Count && nodes[index] is Label)
                index++;
            return index;
        }

        /// <summary>
        /// Two infos cross when they share a root, one's body starts (past labels) exactly at the
        /// other's Start, and the earlier one ends no later than the other. Example: outer Start 2,
        /// offset 1, inner Start 3, ends 7 and 9 gives a match. They are merged only if both pinned
        /// variables have the same type full name.
        /// </summary>
        private int GetCrossedFixedInfoIndex(FixedInfo fixedInfo, List<FixedInfo> fixedInfoList) {
            int startIndex = fixedInfo.Root.Nodes.IndexOf(fixedInfo.Start);
            int endIndex = fixedInfo.Root.Nodes.IndexOf(fixedInfo.End);
            for(int i = 0; i < fixedInfoList.Count; i++) {
                FixedInfo testFInfo = fixedInfoList[i];
                if(fixedInfo.Root == testFInfo.Root) {
                    int testStartIndex = testFInfo.Root.Nodes.IndexOf(testFInfo.Start);
                    int testEndIndex = testFInfo.Root.Nodes.IndexOf(testFInfo.End);
                    if((startIndex < testStartIndex && GetPosSkipingLabels(startIndex + fixedInfo.NodesStartOffset, fixedInfo.Root.Nodes) == testStartIndex && endIndex <= testEndIndex) ||
                       (startIndex > testStartIndex && GetPosSkipingLabels(testStartIndex + testFInfo.NodesStartOffset, fixedInfo.Root.Nodes) == startIndex && endIndex >= testEndIndex)) {
                        ITypeInfo type1 = _ElementReferenceTypeInfo[((AssignmentExpression)fixedInfo.Expression).LeftSide];
                        ITypeInfo type2 = _ElementReferenceTypeInfo[((AssignmentExpression)testFInfo.Expression).LeftSide];
                        if(type1 != null && type2 != null && type1.FullName == type2.FullName)
                            return i;
                    }
                }
            }
            return -1;
        }

        /// <summary>
        /// Moves End back over consecutive zero assignments, so that End is the last statement
        /// before the resets.
        /// </summary>
        private void CorrectFixedEnd(FixedInfo fixedInfo) {
            if(fixedInfo.EndingZeroAssignment == null)
                return;
            LanguageElement root = fixedInfo.Root;
            int endIndex = root.Nodes.IndexOf(fixedInfo.End);
            while(endIndex >= 0 && IsPinnedZeroAssignment(root.Nodes[endIndex] as Assignment))
                endIndex--;
            fixedInfo.End = root.Nodes[endIndex] as LanguageElement;
        }

        private FixedInfo GetFixedInfo(Method fictiveRoot, LanguageElement commonRoot, int commonRootIndex, Dictionary<LanguageElement, List<LanguageElement>> parents) {
            // Start
            int minIndex = commonRoot.NodeCount;
            int maxIndex = -1;
            foreach(KeyValuePair<LanguageElement, List<LanguageElement>> kvp in parents) {
                List<LanguageElement> branch = kvp.Value;
                // Each parents list is used as an ancestor path in which position commonRootIndex
                // holds commonRoot. The next entry is therefore the direct child of commonRoot
                // containing a reference, and the smallest and largest such indices bound the
                // range.
                int index = commonRoot.Nodes.IndexOf(branch[commonRootIndex + 1]);
                minIndex = Math.Min(minIndex, index);
                maxIndex = Math.Max(maxIndex, index);
            }
            {
                // Expression
                int correctedStartIndex;
                bool wrappedInTryFinally;
                LanguageElement wrappingTry;
                Expression expr = ExtractExpression(commonRoot, minIndex, out correctedStartIndex, out wrappedInTryFinally, out wrappingTry);
                // Any out-of-range index or missing pin expression makes this variable produce no
                // fixed block instead of aborting the pass.
                if(commonRoot == null || expr == null || correctedStartIndex < 0 || correctedStartIndex >= commonRoot.NodeCount || minIndex < 0 || minIndex >= commonRoot.NodeCount
                    || maxIndex < 0 || maxIndex >= commonRoot.NodeCount)
                    return null;
                {
                    FixedInfo result = new FixedInfo();
                    result.Root = commonRoot;
                    result.Expression = expr;
                    result.Start = commonRoot.Nodes[minIndex] as LanguageElement;
                    // When wrapped, the offset counts inside the try's statement list; otherwise
                    // it is relative to Start.
                    result.NodesStartOffset = wrappedInTryFinally ? correctedStartIndex : 
                                                                    correctedStartIndex - minIndex;
                    // End
                    result.End = commonRoot.Nodes[GetFixedEnd(fictiveRoot, result, maxIndex)] as LanguageElement;
                    // EndingZeroAssignment
                    if(IsPinnedZeroAssignment(result.End as Assignment)) {
                        result.EndingZeroAssignment = result.End;
                        CorrectFixedEnd(result);
                    }
                    result.WrappedInTryFinally = wrappedInTryFinally;
                    result.WrappingTry = wrappingTry;
                    return result;
                }
            }
        }

        /// <summary>
        /// Picks the index of the range's last statement. When the last use is a non-zero
        /// assignment, the range is extended. The code looks for a statement after the pin that
        /// copies the pinned variable into another variable, computes that variable's own range,
        /// and inserts a FixedEnd label after it so the block covers the copy's uses too.
        /// </summary>
        private int GetFixedEnd(Method fictiveRoot, FixedInfo fixedInfo, int endIndexCandidate) {
            Assignment nullingCandidate = fixedInfo.Root.Nodes[endIndexCandidate] as Assignment;
            if(IsPinnedZeroAssignment(nullingCandidate))
                return endIndexCandidate;
            if(nullingCandidate == null)
                return endIndexCandidate;
            ElementReferenceExpression endRef = null;
            int pos = fixedInfo.Root.Nodes.IndexOf(fixedInfo.Start) + fixedInfo.NodesStartOffset;
            // The scan stops at the first statement that is not an assignment, so only a copy made
            // directly after the pin statements is found.
            while((nullingCandidate = fixedInfo.Root.Nodes[pos++] as Assignment) != null) {
                if(Cache.GetDeclaration(nullingCandidate.Expression) == Cache.GetDeclaration(((AssignmentExpression)fixedInfo.Expression).LeftSide)) {
                    endRef = nullingCandidate.LeftSide as ElementReferenceExpression;
                    break;
                }
            }
            if(endRef == null)
                return endIndexCandidate;
            Variable variable = _Cache.GetDeclaration(endRef) as Variable;
            if(variable == null)
                return endIndexCandidate;
            List<LanguageElement> refs = ExpressionsToList(_References[variable]);
            Dictionary<LanguageElement, List<LanguageElement>> parents;
            int commonRootIndex;
            LanguageElement commonRoot = FindCommonRoot(fictiveRoot, refs, out parents, out commonRootIndex);
            if(commonRoot == null)
                return endIndexCandidate;
            FixedInfo tmpFixedInfo = GetFixedInfo(fictiveRoot, commonRoot, commonRootIndex, parents);
            if(tmpFixedInfo != null && commonRoot == fixedInfo.Root) {
                int expEndIndex = commonRoot.Nodes.IndexOf(tmpFixedInfo.End);
                // Inserting the label shifts later siblings, and the returned index points at the
                // label, which becomes End.
                commonRoot.InsertNode(expEndIndex + 1, new Label() { Name = "FixedEnd" });
                return expEndIndex + 1;
            }
            return endIndexCandidate;
        }

        /// <summary>
        /// Builds the pin expression left = right for a range starting at startIndex. It also
        /// reports where the body starts and whether the range sits inside a Try, in which case the
        /// search restarts at the try's first statement.
        /// </summary>
        private Expression ExtractExpression(LanguageElement commonRoot, int startIndex, 
                                            out int correctedStartIndex, out bool wrappedInTryFinally, out LanguageElement wrappingTry) {
            wrappingTry = null;
            wrappedInTryFinally = false;
            correctedStartIndex = -1;
            LanguageElement element = commonRoot.Nodes[startIndex] as LanguageElement;
            LanguageElement expressionsContainer = null;
            if(element.ElementType != LanguageElementType.Try) {
                expressionsContainer = commonRoot;
            } else {
                expressionsContainer = element;
                startIndex = 0;
                element = expressionsContainer.Nodes[startIndex] as LanguageElement;
                wrappedInTryFinally = true;
                wrappingTry = expressionsContainer;
            }
            Expression left = null;
            Expression right = null;
            if(element.ElementType == LanguageElementType.Assignment) {
                Assignment assignment = (Assignment)element;
                left = assignment.LeftSide;
                right = assignment.Expression;
                // An If right after the pin that tests the same variable is treated as part of the
                // pin, so the body starts two statements on.
                If nextIf = expressionsContainer.Nodes[startIndex + 1] as If;
                if(nextIf != null && Cache.GetDeclaration(left) == Cache.GetDeclaration(nextIf.Condition as Expression)) {
                    correctedStartIndex = startIndex + 2;
                } else {
                    correctedStartIndex = startIndex + 1;
                }
            }
            else if(element.ElementType == LanguageElementType.If) {
                If ifStatement = (If)element;
                // For an If-based pin, the pinned variable is the left side of the first non-label
                // assignment inside the If. Its value is read from the condition: if the first
                // reference on the assignment's right side is named t and the condition contains t
                // = x, the result is p = x.
                Assignment ifInternalAssignment = null;
                string tmpVarName = null;
                int i = 0;
                for(; i < ifStatement.NodeCount; i++) {
                    if(!(ifStatement.Nodes[i] is Label))
                        break;
                }
                if(ifStatement.NodeCount > 0)
                    if((ifInternalAssignment = ifStatement.Nodes[i] as Assignment) != null) {
                        left = ifInternalAssignment.LeftSide;
                        if((tmpVarName = ExtractTmpVarName(ifInternalAssignment.Expression)) != null) {
                            right = ExtractRightSideFromIfCondition(ifStatement.Condition as Expression, tmpVarName);
                            // A following Else belongs to the pin as well, so it is skipped along
                            // with the If.
                            correctedStartIndex = expressionsContainer.Nodes[startIndex + 1] is Else ? 
                                                                  startIndex + 2 : startIndex + 1;
                        }
                    }
            }
            if(left != null && right != null)
                return new AssignmentExpression(left, "=", right);
            return null;
        }

        /// <summary>
        /// Depth-first search, Nodes before DetailNodes, for the name of the first element
        /// reference inside an expression.
        /// </summary>
        private string ExtractTmpVarName(Expression expression) {
            if(expression == null)
                return null;
            if(expression is ElementReferenceExpression) 
                return expression.Name;
            else {
                string result = null;
                foreach(LanguageElement element in expression.Nodes) {
                    if((result = ExtractTmpVarName(element as Expression)) != null)
                        return result;
                }
                foreach (LanguageElement element in expression.DetailNodes) {
                    if ((result = ExtractTmpVarName(element as Expression)) != null)
                        return result;
                }
            }
            return null;
        }

        /// <summary>
        /// Depth-first search of the If condition for an assignment whose left side has the given
        /// name. The first match's right side is returned, and null is returned when there is none.
        /// </summary>
        private Expression ExtractRightSideFromIfCondition(Expression expression, string tmpVarName) {
            if(expression == null || String.IsNullOrEmpty(tmpVarName))
                return null;
            AssignmentExpression assignment;
            if(expression.ElementType == LanguageElementType.AssignmentExpression) {
                assignment = (AssignmentExpression)expression;
                if(((BinaryOperatorExpression)assignment).LeftSide.Name == tmpVarName)
                    return ((BinaryOperatorExpression)assignment).RightSide;
            }
            Expression extracted = null;
            foreach(LanguageElement element in expression.Nodes) {
                if((extracted = ExtractRightSideFromIfCondition(element as Expression, tmpVarName)) != null) {
                    return extracted;
                }
            }
            foreach(LanguageElement element in expression.DetailNodes) {
                if((extracted = ExtractRightSideFromIfCondition(element as Expression, tmpVarName)) != null) {
                    return extracted;
                }
            }
            return null;
        }
    }
}
