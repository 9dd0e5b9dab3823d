/*
 * Rewrites lists of statement nodes into higher-level C# constructs. OptimizeIfElseBlocks and
 * ReverseIfElseBlocks walk a node list, pair each If with an Else that directly follows it, hand
 * the pair to GetOptimizedIfElse or GetReversedIfElse, and recurse into child nodes.
 * FindUsingOrForeachBlocks finds an assignment, a Try and a Finally that disposes the assigned
 * variable, and builds a using statement from them. It turns that statement into a foreach when
 * its body is an enumerator loop. FindLocks replaces a Try and Finally pair that enters and exits
 * the same lock variable with a Lock statement. Variable identity is checked by resolving
 * references to declarations through the cache.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.MetaData;
namespace DevExpress.ZenmeRix.Decompiler {
  public partial class InstructionProcessor {
    /// <summary>
    /// Returns the nodes that replace an If and the Else after it, or an empty collection when
    /// either is null, so the caller keeps the original nodes. Kept bodies are reoptimized through
    /// OptimizeIfElseBlocks, and elseIsLastNode tells whether the Else ends its list.
    /// </summary>
    LanguageElementCollection GetOptimizedIfElse(If ifStatement, Else elseStatement, bool elseIsLastNode) {
      LanguageElementCollection nodes = new LanguageElementCollection();
      if(ifStatement == null || elseStatement == null)
        return nodes;
      // An empty if body, as in if(a) {} else { B; }, becomes a single new If on the reversed
      // condition holding the optimized else body, roughly if(!a) { B; }.
      if((ifStatement.Nodes == null || ifStatement.NodeCount == 0)) {
        If replacementIf = new If();
        replacementIf.Condition = (LanguageElement)OptimizeHelper.ReverseCondition(ifStatement.Condition as Expression, OptimizeHelper.Processor);
        LanguageElementCollection elseBlock = OptimizeIfElseBlocks(elseStatement.Nodes);
        foreach(LanguageElement eleseNode in elseBlock) {
          replacementIf.AddNode(eleseNode);
        }
        nodes.Add(replacementIf);
        return nodes;
      }
      // Only a body of exactly one node is tested for a flow break below; with zero or several
      // nodes, null is passed to IsFlowBreakNode instead.
      LanguageElement ifNode = ifStatement.NodeCount == 1 ? ifStatement.Nodes[0] as LanguageElement : null;
      LanguageElement elseNode = elseStatement.NodeCount == 1 ? elseStatement.Nodes[0] as LanguageElement : null;
      // When both bodies are a lone flow break, IsPriorFlowBreackNode picks the block to drop.
      // When only the if body breaks, RemoveElseBlock is used, and when only the else body breaks,
      // RemoveIfBlock is used.
      if(OptimizeHelper.IsFlowBreakNode(ifNode) && OptimizeHelper.IsFlowBreakNode(elseNode)) {
        if(IsPriorFlowBreackNode(elseNode, ifNode))
          return RemoveIfBlock(ifStatement, elseStatement);
        return RemoveElseBlock(ifStatement, elseStatement);
      }
      if(OptimizeHelper.IsFlowBreakNode(ifNode))
        return RemoveElseBlock(ifStatement, elseStatement);
      if(OptimizeHelper.IsFlowBreakNode(elseNode))
        return RemoveIfBlock(ifStatement, elseStatement);
      NodeList elseNodes = elseStatement.Nodes;
      LanguageElementCollection ifBlock = OptimizeIfElseBlocks(ifStatement.Nodes);
      // An else with no nodes is dropped, and only the if, with its optimized body, is returned.
      if(null == elseNodes || elseNodes.Count == 0) {
        ifStatement.RemoveAllNodes();
        ifStatement.AddNodes(ifBlock);
        nodes.Add(ifStatement);
        return nodes;
      }
      LanguageElementCollection elseBlock2 = OptimizeIfElseBlocks(elseStatement.Nodes);
      // When the else block is the last node and the if block ends in a flow break, code after the
      // if can stand outside it: the else can go if it also breaks, otherwise the else wrapper is
      // dropped and the else body follows the if unguarded.
      if(elseIsLastNode && OptimizeHelper.IsFlowBreakNode(ifBlock[ifBlock.Count - 1])) {
        if(OptimizeHelper.IsFlowBreakNode(elseBlock2[elseBlock2.Count - 1]))
          return RemoveElseBlock(ifStatement, elseStatement);
        else {
          ifStatement.RemoveAllNodes();
          ifStatement.AddNodes(ifBlock);
          nodes.Add(ifStatement);
          foreach(LanguageElement newElseNode in elseBlock2)
            nodes.Add(newElseNode);
          return nodes;
        }
      }
      // In the general case, both bodies are replaced by their optimized forms and the pair is
      // returned in its original order.
      ifStatement.RemoveAllNodes();
      ifStatement.AddNodes(ifBlock);
      elseStatement.RemoveAllNodes();
      elseStatement.AddNodes(elseBlock2);
      nodes.Add(ifStatement);
      nodes.Add(elseStatement);
      return nodes;
    }
    /// <summary>
    /// Builds a new list in which each If followed by an Else is replaced by what GetReversedIfElse
    /// returns for the pair; a null or empty result keeps the node as is. hasChanges reports any
    /// replacement at this level or inside children.
    /// </summary>
    LanguageElementCollection ReverseIfElseBlocks(NodeList nodes, out bool hasChanges) {
      hasChanges = false;
      LanguageElementCollection newNodes = new LanguageElementCollection();
      if(nodes == null || nodes.Count == 0)
        return newNodes;
      int nodesCount = nodes.Count;
      for(int i = 0; i < nodesCount; ++i) {
        LanguageElement node = nodes[i] as LanguageElement;
        if(node == null)
          continue;
        If ifNode = node as If;
        // The last node has no successor, so it is always paired with null.
        Else elseNode = i >= nodesCount - 1 ? null : nodes[i + 1] as Else;
        LanguageElementCollection reversedNodes = GetReversedIfElse(ifNode, elseNode);
        if(reversedNodes == null || reversedNodes.Count == 0) {
          newNodes.Add(node);
          continue;
        }
        newNodes.AddRange(reversedNodes);
        hasChanges = true;
        // Skips the following node, which was consumed together with the If.
        i++;
      }
      // Children are processed after the whole level is rebuilt, so nodes produced by
      // GetReversedIfElse are searched too. A node's children are swapped in only when something
      // inside them changed.
      foreach(LanguageElement node in newNodes) {
        if(node == null)
          continue;
        bool hasChildChanges;
        LanguageElementCollection childNodes = ReverseIfElseBlocks(node.Nodes, out hasChildChanges);
        if(hasChildChanges) {
          node.RemoveAllNodes();
          foreach(LanguageElement childNode in childNodes)
            node.AddNode(childNode);
          hasChanges = true;
        }
      }
      return newNodes;
    }
    /// <summary>
    /// Runs the same pass but discards the change flag; GetOptimizedIfElse calls this for its
    /// bodies, so the two methods recurse into each other.
    /// </summary>
    LanguageElementCollection OptimizeIfElseBlocks(NodeList nodes) {
      bool hasChanges;
      return OptimizeIfElseBlocks(nodes, out hasChanges);
    }
    LanguageElementCollection OptimizeIfElseBlocks(NodeList nodes, out bool hasChanges) {
      hasChanges = false;
      LanguageElementCollection newNodes = new LanguageElementCollection();
      if(nodes == null || nodes.Count == 0)
        return newNodes;
      int nodesCount = nodes.Count;
      for(int i = 0; i < nodesCount; ++i) {
        LanguageElement node = nodes[i] as LanguageElement;
        if(node == null)
          continue;
        If ifNode = node as If;
        // Every If's condition is simplified with RemoveRedundantInversions, even when no Else
        // follows it.
        if(ifNode != null)
          ifNode.SetCondition((LanguageElement)RemoveRedundantInversions(ifNode.Condition));
        Else elseNode = i >= nodesCount - 1 ? null : nodes[i + 1] as Else;
        // True when the Else is the final node of the list: for [A, If, Else] the count is 3, and
        // at i = 1 the test 1 == 3 - 2 holds.
        bool elseIsLastNode = i == nodesCount - 2;
        LanguageElementCollection optimizedIfElse = GetOptimizedIfElse(ifNode, elseNode, elseIsLastNode);
        // An empty result means the node is not an If followed by an Else, so only its children
        // are optimized, and they are swapped in only if they changed.
        if(optimizedIfElse == null || optimizedIfElse.Count == 0) {
          bool hasChildChanges;
          LanguageElementCollection childNodes = OptimizeIfElseBlocks(node.Nodes, out hasChildChanges);
          if(hasChildChanges) {
            node.RemoveAllNodes();
            foreach(LanguageElement childNode in childNodes)
              node.AddNode(childNode);
            hasChanges = true;
          }
          newNodes.Add(node);
          continue;
        }
        newNodes.AddRange(optimizedIfElse);
        hasChanges = true;
        // The Else was consumed with its If, so it is skipped.
        i++;
      }
      return newNodes;
    }
    /// <summary>
    /// Rewrites the given collection in place and returns that same collection.
    /// </summary>
    LanguageElementCollection FindUsingOrForeachBlocks(LanguageElementCollection allNodes) {
      FindUsingOrForeachBlocks(allNodes, null);
      return allNodes;
    }
    /// <summary>
    /// Walks the list from the end, searching each node's children before testing the node itself.
    /// With root null the top-level list is edited directly; otherwise changes go through root's
    /// node methods. allNodes is passed along unchanged.
    /// </summary>
    void FindUsingOrForeachBlocks(NodeList allNodes, LanguageElement root) {
      NodeList nodes = root != null ? root.Nodes : allNodes;
      for(int i = nodes.Count - 1; i >= 0; --i) {
        LanguageElement node = nodes[i] as LanguageElement;
        if(node != null && node.NodeCount > 0)
          FindUsingOrForeachBlocks(allNodes, node);
        Variable usingDeclaration = null;
        Assignment assignment = null;
        Try tryBlock = null;
        Finally finallyBlock = null;
        if(IsUsingBlock(nodes, i, out usingDeclaration, out assignment, out tryBlock, out finallyBlock)) {
          UsingStatement usingStatement = GetUsingStatement(assignment, tryBlock);
          LanguageElement usingOrForeach = ConvertToForeachIfNeed(usingStatement, usingDeclaration);
          if(root != null) {
            // The replacement is inserted at the Try's index before the three matched nodes are
            // removed, so any labels between the assignment and the Try end up just before it.
            root.InsertNode(i, usingOrForeach);
            root.RemoveNodes(new LanguageElementCollection() { assignment, tryBlock, finallyBlock });
          } else {
            nodes.Insert(i, usingOrForeach);
            nodes.Remove(assignment);
            nodes.Remove(tryBlock);
            nodes.Remove(finallyBlock);
          }
        }
      }
    }
    /// <summary>
    /// Turns x = expr; try { body } into using(x = expr) { body }. The try's nodes are taken out
    /// and the try is emptied before they are added to the using statement.
    /// </summary>
    UsingStatement GetUsingStatement(Assignment assignment, Try tryBlock) {
      UsingStatement usingStatement = new UsingStatement();
      usingStatement.AddInitializer(new AssignmentExpression(assignment.LeftSide, "=", assignment.Expression));
      LanguageElementCollection usingNodes = OptimizeHelper.GetNodes(tryBlock);
      tryBlock.RemoveAllNodes();
      usingStatement.AddNodes(usingNodes);
      return usingStatement;
    }
    /// <summary>
    /// A foreach is produced only when IsForeachBlock matches and the initializer's right side is a
    /// call on a method reference with a qualifier; otherwise the using is returned. For e =
    /// list.GetEnumerator() with a loop starting x = (T)e.Current, the result iterates list with x
    /// as the iterator over the rest of the loop body.
    /// </summary>
    LanguageElement ConvertToForeachIfNeed(UsingStatement usingStatement, Variable usingDeclaration) {
      ElementReferenceExpression foreachIterator = null;
      LanguageElementCollection foreachNodes = null;
      if(!IsForeachBlock(usingStatement, usingDeclaration, out foreachIterator, out foreachNodes))
        return usingStatement;
      AssignmentExpression usingInitializer = usingStatement.Initializers[0] as AssignmentExpression;
      MethodCallExpression getEnumeratorMethodCall = usingInitializer.RightSide as MethodCallExpression;
      if(getEnumeratorMethodCall == null)
        return usingStatement;
      MethodReferenceExpression getEnumeratorMethodRef = getEnumeratorMethodCall.Qualifier as MethodReferenceExpression;
      if(getEnumeratorMethodRef == null || getEnumeratorMethodRef.Qualifier == null)
        return usingStatement;
      ForEach foreachElement = new ForEach();
      foreachElement.AddDetailNode(foreachIterator);
      // The collection is the qualifier of the called method, such as list in
      // list.GetEnumerator().
      foreachElement.Expression = getEnumeratorMethodRef.Qualifier;
      foreachElement.AddNodes(foreachNodes);
      return foreachElement;
    }
    /// <summary>
    /// Matches when the using's first non-label node is a While whose first non-label node assigns
    /// from a reference, optionally cast, whose qualifier resolves to the using variable. On
    /// success, foreachIterator is that assignment's target and foreachNodes holds every node after
    /// it in the loop.
    /// </summary>
    bool IsForeachBlock(LanguageElement usingStatement, Variable usingDeclaration, out ElementReferenceExpression foreachIterator, out LanguageElementCollection foreachNodes) {
      foreachNodes = new LanguageElementCollection();
      foreachIterator = null;
      While whileStatement = null;
      for(int i = 0; i < usingStatement.NodeCount; i++) {
        LanguageElement element = usingStatement.Nodes[i] as LanguageElement;
        if(element is Label)
          continue;
        whileStatement = element as While;
        break;
      }
      // A first non-label node that is not a While, or a loop with no nodes, fails the match.
      if(whileStatement == null || whileStatement.NodeCount == 0)
        return false;
      int j = 0;
      for(; j < whileStatement.NodeCount; j++) { if(!(whileStatement.Nodes[j] is Label)) break; }
      Assignment assignment = j < whileStatement.NodeCount ? whileStatement.Nodes[j] as Assignment : null;
      ElementReferenceExpression variableReference = null;
      if(assignment != null) {
        TypeCastExpression castExp = assignment.Expression as TypeCastExpression;
        if(castExp != null)
          variableReference = castExp.Target as ElementReferenceExpression;
        else
          variableReference = assignment.Expression as ElementReferenceExpression;
      }
      // The qualifier of the reference (e.Current) is taken as the enumerator reference and must
      // resolve to the using variable.
      ElementReferenceExpression usingIterator = variableReference != null ? variableReference.Qualifier as ElementReferenceExpression : null;
      if(usingIterator == null || Cache.GetDeclaration(usingIterator) != usingDeclaration)
        return false;
      foreachIterator = assignment.LeftSide as ElementReferenceExpression;
      // Only the nodes after the assignment, inside the While, make up the foreach body.
      for(int i = whileStatement.Nodes.IndexOf(assignment) + 1; i < whileStatement.NodeCount; ++i)
        foreachNodes.Add(whileStatement.Nodes[i]);
      return true;
    }
    /// <summary>
    /// Expects a Try at i, an Assignment as the nearest non-label node before it, and a Finally
    /// right after it. The assignment's target must resolve to a Variable that the Finally
    /// disposes. i must be at least 1 to leave room for the assignment.
    /// </summary>
    bool IsUsingBlock(NodeList nodes, int i, out Variable usingDeclaration, out Assignment assignment, out Try tryBlock, out Finally finallyBlock) {
      usingDeclaration = null;
      assignment = null;
      tryBlock = null;
      finallyBlock = null;
      if(i < 1 || i >= nodes.Count)
        return false;
      tryBlock = nodes[i] as Try;
      if(tryBlock == null)
        return false;
      int j = i - 1;
      // Labels are skipped backwards, but the loop stops at index 0, so nodes[0] is tested as the
      // assignment even if it is a label.
      for(; j > 0; j--) { if(!(nodes[j] is Label)) break; }
      assignment = nodes[j] as Assignment;
      if(assignment == null)
        return false;
      int k = i + 1;
      finallyBlock = nodes[k] as Finally;
      if(finallyBlock == null)
        return false;
      usingDeclaration = Cache.GetDeclaration(assignment.LeftSide) as Variable;
      if(usingDeclaration == null)
        return false;
      return IsDisposeCallInFinally(usingDeclaration, finallyBlock.Nodes);
    }
    /// <summary>
    /// Accepts three shapes at the start of the Finally: x.Dispose(); if(x ...) x.Dispose(); or d =
    /// x as T; if(d ...) d.Dispose(); where x is the using variable. In the last shape the variable
    /// being checked switches to d.
    /// </summary>
    bool IsDisposeCallInFinally(Variable usingDeclaration, NodeList nodes) {
      if(nodes == null || nodes.Count < 1) return false;
      Variable varDeclaration = usingDeclaration;
      MethodCall methodCall = nodes[0] as MethodCall;
      if(methodCall == null) {
        If ifStatement = nodes[0] as If;
        if(ifStatement == null) {
          Assignment assignment = nodes[0] as Assignment;
          if(assignment == null)
            return false;
          ConditionalTypeCast condTypeCast = assignment.Expression as ConditionalTypeCast;
          // The If is taken from nodes[1] only when a second node exists; otherwise ifStatement
          // stays null and the check fails.
          if(condTypeCast != null && Cache.GetDeclaration(condTypeCast.LeftSide) as Variable == usingDeclaration) {
            if(nodes.Count >= 2) {
              varDeclaration = Cache.GetDeclaration(assignment.LeftSide) as Variable;
              ifStatement = nodes[1] as If;
            }
          }
          if(ifStatement == null)
            return false;
        }
        // The condition must be a binary expression whose left operand resolves to the checked
        // variable, and the If must hold exactly one node, the call.
        BinaryOperatorExpression binOperator = ifStatement.Condition as BinaryOperatorExpression;
        if(binOperator == null || Cache.GetDeclaration(binOperator.LeftSide) != varDeclaration)
          return false;
        if(ifStatement.NodeCount != 1)
          return false;
        methodCall = ifStatement.Nodes[0] as MethodCall;
      }
      if(methodCall == null)
        return false;
      MethodReferenceExpression disposeMethodRef = methodCall.Qualifier as MethodReferenceExpression;
      if(disposeMethodRef == null || disposeMethodRef.Qualifier == null)
        return false;
      // The call must be named Dispose and be made on the checked variable.
      return disposeMethodRef.Name == "Dispose" && Cache.GetDeclaration(disposeMethodRef.Qualifier) == varDeclaration;
    }
    /// <summary>
    /// Rewrites in place and returns the same collection.
    /// </summary>
    LanguageElementCollection FindLocks(LanguageElementCollection nodes) {
      FindLocks(nodes, null);
      return nodes;
    }
    /// <summary>
    /// Walks forward, searching children first, for a Try directly followed by a Finally. The lock
    /// reference found from the try and the exit argument found in the finally must resolve to the
    /// same declaration. The pair is then replaced at the Try's index by a Lock on lockArgument,
    /// and the try's nodes move into it.
    /// </summary>
    void FindLocks(NodeList allNodes, LanguageElement root) {
      NodeList nodes = root != null ? root.Nodes : allNodes;
      for(int i = 0; i < nodes.Count; ++i) {
        LanguageElement node = nodes[i] as LanguageElement;
        if(node.NodeCount > 0)
          FindLocks(allNodes, node);
        if(node.ElementType == LanguageElementType.Try) {
          Try tryNode = node as Try;
          Finally finallyNode = i + 1 < nodes.Count ? nodes[i + 1] as Finally : null;
          if(tryNode != null && finallyNode != null) {
            Expression lockVarReference = null;
            Expression lockArgument = GetPossibleLockVarReference(allNodes, tryNode, out lockVarReference);
            Expression exitArgument = GetPossibleExitVarReference(finallyNode);
            // All three expressions must be found, and their declarations are compared through
            // _Cache.
            if(lockVarReference != null && lockArgument != null && exitArgument != null && _Cache.GetDeclaration(lockVarReference) == _Cache.GetDeclaration(exitArgument)) {
              Lock lockStatement = new Lock(lockArgument);
              int tryIndex = nodes.IndexOf(tryNode);
              if(root != null) {
                root.RemoveNodes(new LanguageElementCollection() { tryNode, finallyNode });
                root.InsertNode(tryIndex, lockStatement);
              } else {
                nodes.RemoveAt(tryIndex + 1);
                nodes.RemoveAt(tryIndex);
                nodes.Insert(tryIndex, lockStatement);
              }
              // If the try begins with a call on a method reference named Enter, that call is left
              // out of the lock body. Otherwise the node two places before the new lock statement
              // is removed from the list.
              MethodCall methodCall = tryNode.Nodes[0] as MethodCall;
              int offSet = 0;
              if(methodCall != null && methodCall.Qualifier is MethodReferenceExpression && methodCall.Qualifier.Name == "Enter")
                offSet++;
              else
                nodes.RemoveAt(tryIndex - 2);
              for(int j = offSet; j < tryNode.NodeCount; ++j) {
                LanguageElement node2 = tryNode.Nodes[j] as LanguageElement;
                if(node2 == null)
                  continue;
                // Each node's parent is cleared before it is added to the lock.
                node2.SetParent(null);
                lockStatement.AddNode(node2);
              }
            }
          }
        }
      }
    }
    /// <summary>
    /// Matches by full type name only; a null type fails.
    /// </summary>
    bool IsSystemThreadingMonitorType(ITypeInfo type) {
      return type != null && type.FullName == "System.Threading.Monitor";
    }
    bool IsMscorlibAssembly(IAssemblyInfo assembly) {
      return assembly != null && assembly.Name == STR_Mscorlib;
    }
    /// <summary>
    /// A method matches only when its name, a declaring type of System.Threading.Monitor and an
    /// assembly named STR_Mscorlib all agree; a null method, type or assembly fails.
    /// </summary>
    bool IsThreadingMonitorMethod(IMethodInfo method, string methodName) {
      return method != null && method.Name == methodName && IsSystemThreadingMonitorType(method.ParentType) && IsMscorlibAssembly(method.Assembly);
    }
    bool IsThreadingMonitorExitMethod(IMethodInfo method) { return IsThreadingMonitorMethod(method, "Exit"); }
    bool IsThreadingMonitorEnterMethod(IMethodInfo method) { return IsThreadingMonitorMethod(method, "Enter"); }
  }
}
