/*
 * Rebuilds nested try, catch and finally blocks from a flat node list in which exception-block
 * labels mark where blocks start and end. Optimize moves the nodes under a temporary Method, and
 * the recursive FindExceptionBlocks then consumes them, builds each block element, and feeds the
 * nodes inside it to the block until its end label. Each finished block has its body re-optimized
 * through OptimizeHelper.OptimizeTree. Label copies marked as fake act as placeholders while this
 * runs and are stripped once the whole tree is built. Catch variables moved into their Catch nodes
 * are recorded in shared state so Optimize can leave their standalone declarations out of the
 * result.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    class TryCatchOptimizer : Optimizer //-V3073
    {
        /// <summary>
        /// Original locals that became catch variables; the list is never cleared, so on the same
        /// instance it filters the result of every later Optimize call too.
        /// </summary>
        private List<Variable> _ExceptionVariables = new List<Variable>();

        public TryCatchOptimizer(DeclarationCache cache)
            : base(cache)
        {
        }

        /// <summary>
        /// Gives the clone the original's reference list and leaves the original with an empty one,
        /// so later reference lookups resolve to the catch variable.
        /// </summary>
        void TransferReferences(Variable catchVariable, Variable variableClone)
        {
            ExpressionList value = OptimizeHelper.References[catchVariable];
            OptimizeHelper.References.Remove(catchVariable);
            OptimizeHelper.References.Add(catchVariable, new ExpressionList());
            OptimizeHelper.References.Add(variableClone, value);
        }

        /// <summary>
        /// Maps a label's block kind to a new, empty element; kinds other than try, catch and
        /// finally give null.
        /// </summary>
        LanguageElement GetExceptionBlock(ExceptionBlockInfo exceptionBlockInfo)
        {
            switch (exceptionBlockInfo.Type)
            {
                case ExceptionBlockType.Try:
                    return new Try();
                case ExceptionBlockType.Finally:
                    return new Finally();
                case ExceptionBlockType.Catch:
                    Catch catchNode = new Catch();
                    // An index other than -1 names the local that receives the exception: a clone
                    // of it becomes the catch's declared variable, takes over its references, and
                    // is added to the variable list, while the original is recorded so Optimize
                    // can drop it.
                    if (exceptionBlockInfo.LocalVariableIndex != -1)
                    {
                        Variable origVar = OptimizeHelper.Variables[exceptionBlockInfo.LocalVariableIndex];
                        _ExceptionVariables.Add(origVar);
                        Variable variableClone = OptimizeHelper.SmartClone(origVar) as Variable;
                        TransferReferences(origVar, variableClone);
                        catchNode.AddDetailNode(variableClone);
                        OptimizeHelper.Variables.Add(variableClone);
                    }
                    else
                        if (!string.IsNullOrEmpty(exceptionBlockInfo.ExceptionClassName) && exceptionBlockInfo.ExceptionClassName != "System.Object")
                            catchNode.Exception = new ElementReferenceExpression(exceptionBlockInfo.ExceptionClassName);
                    return catchNode;
                default:
                    return null;
            }
        }

        /// <summary>
        /// Appends nodes from startIndex to rootElement until it reaches a non-fake EndBlock or
        /// EndTry label, which it also appends, and returns that label's index; with no end label
        /// it returns nodes.Count. Example: [try label, s1, end-block label, s2] puts the try label
        /// and a new Try in the root, recurses from 1 and returns 2 with s1 and the end label
        /// inside Try. The root then gets a fake end-label copy, and at i = 3 s2 is appended and
        /// Try is optimized.
        /// </summary>
        int FindExceptionBlocks(LanguageElement rootElement, LanguageElementCollection nodes, int startIndex)
        {
            bool endBlockFound = false;
            Try lastTry = null;

            for (int i = startIndex; i < nodes.Count; i++)
            {
                LanguageElement nextElement = nodes[i];
                ExceptionBlockLabel label = nextElement as ExceptionBlockLabel;
                if (label != null)
                {
                    // Named labels become real Label elements so their name survives; unnamed ones
                    // are kept only as fake placeholders.
                    if (!string.IsNullOrEmpty(label.Name))
                    {
                        Label lbl = new Label();
                        lbl.Name = label.Name;
                        rootElement.AddNode(lbl);
                    }
                    else
                        rootElement.AddNode(GetFakeClone(label));
                }
                else
                    rootElement.AddNode(nextElement);

                // A finished Try is optimized only once the following node has been appended, so
                // an EndRegion found there can first be copied into the Try before its trailing
                // fake nodes.
                if (endBlockFound)
                {
                    if (nextElement.ElementType == LanguageElementType.EndRegion)
                        if (lastTry != null)
                            InsertBeforeFakeNode(lastTry, GetFakeClone(nextElement));

                    OptimizeExceptionBlock(lastTry);
                    endBlockFound = false;
                    lastTry = null;
                }

                // Fake labels are skipped here, so placeholder copies never start or end a block.
                if (label != null && !label.IsFakeNode)
                {
                    if (label.ExceptionBlockInfo.Type == ExceptionBlockType.EndBlock || label.ExceptionBlockInfo.Type == ExceptionBlockType.EndTry)
                        return i;
                    LanguageElement exceptionBlock = GetExceptionBlock(label.ExceptionBlockInfo);
                    if (!string.IsNullOrEmpty(label.Name))
                    {
                        Label lbl = new Label();
                        lbl.Name = label.Name;
                        exceptionBlock.AddNode(GetFakeClone(lbl));
                    }
                    else
                        exceptionBlock.AddNode(GetFakeClone(label));
                    // The recursion returns the end label's index, and the loop's increment then
                    // moves past it.
                    i = FindExceptionBlocks(exceptionBlock, nodes, i + 1);
                    rootElement.AddNode(exceptionBlock);

                    // Optimization of a Try is put off so a trailing EndRegion can still join it;
                    // catch and finally blocks are optimized at once.
                    if (exceptionBlock.ElementType == LanguageElementType.Try)
                        lastTry = exceptionBlock as Try;
                    else
                        OptimizeExceptionBlock(exceptionBlock);

                    if (i >= nodes.Count)
                        break;
                    // The label at the returned index is checked again, since only an EndBlock
                    // label sets the flag that finishes a pending Try.
                    label = nodes[i] as ExceptionBlockLabel;
                    if (label != null)
                        if (label.ExceptionBlockInfo.Type == ExceptionBlockType.EndBlock)
                        {
                            endBlockFound = true;
                            rootElement.AddNode(GetFakeClone(label));
                        }
                }
            }
            return nodes.Count;
        }

        /// <summary>
        /// Detaches the children, optimizes them as one list, and attaches the result again; a null
        /// block, such as no pending Try, is ignored.
        /// </summary>
        void OptimizeExceptionBlock(LanguageElement block)
        {
            if (block == null)
                return;
            
            LanguageElementCollection nodes = OptimizeHelper.GetNodes(block);
            block.RemoveAllNodes();
            nodes = OptimizeHelper.OptimizeTree(nodes, Cache);
            block.AddNodes(nodes);
        }

        /// <summary>
        /// Marks the copy as fake so RemoveFakeElements strips it after the structure is built.
        /// </summary>
        LanguageElement GetFakeClone(LanguageElement element)
        {
            LanguageElement result = element.Clone() as LanguageElement;
            result.SetFakeFlag(true);
            return result;
        }

        /// <summary>
        /// Inserts the node right after the last non-fake child, ahead of the trailing run of
        /// placeholders; if every child is fake, nothing is inserted.
        /// </summary>
        void InsertBeforeFakeNode(LanguageElement element, LanguageElement node)
        {
            for (int i = element.NodeCount - 1; i >= 0; i--)
            {
                LanguageElement nextElement = element.Nodes[i] as LanguageElement;
                if (!nextElement.IsFakeNode)
                {
                    element.InsertNode(i + 1, node);
                    return;
                }
            }
        }

        /// <summary>
        /// Iterates backwards so removals do not shift children not yet visited, and recurses only
        /// into children that are kept.
        /// </summary>
        void RemoveFakeElements(LanguageElement block)
        {
            for (int i = block.NodeCount - 1; i >= 0; i--)
            {
                LanguageElement nextElement = block.Nodes[i] as LanguageElement;
                if (nextElement.IsFakeNode)
                {
                    block.RemoveNode(nextElement);
                    nextElement.SetParent(null);
                }
                else
                    RemoveFakeElements(nextElement);
            }
        }

        /// <summary>
        /// Rebuilds rootElement's children in place and then strips every fake placeholder from the
        /// whole subtree.
        /// </summary>
        void FindExceptionBlocks(LanguageElement rootElement)
        {
            LanguageElementCollection nodes = OptimizeHelper.GetNodes(rootElement);
            rootElement.RemoveAllNodes();
            FindExceptionBlocks(rootElement, nodes, 0);
            RemoveFakeElements(rootElement);
        }

        public override LanguageElementCollection Optimize(LanguageElementCollection nodes)
        {
            // A temporary Method serves as the root so the rebuild can work on one parent element.
            Method root = new Method();
            root.AddNodes(nodes);
            FindExceptionBlocks(root);
            LanguageElementCollection result = new LanguageElementCollection();
            // Copies the rebuilt top-level children into a new collection, detaching each from the
            // temporary root and skipping recorded exception variables.
            for (int i = 0; i < root.NodeCount; i++)
            {
                Variable variable = root.Nodes[i] as Variable;
                if (!_ExceptionVariables.Contains(variable))
                {
                    LanguageElement element = root.Nodes[i] as LanguageElement;
                    element.SetParent(null);
                    result.Add(element);
                }
            }
            return result;
        }
    }
}
