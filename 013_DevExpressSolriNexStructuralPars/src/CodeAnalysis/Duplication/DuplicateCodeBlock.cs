/*
 * Wraps a run of duplicated statements as a stand-alone method so it can be compared with other
 * duplicates and turned into a shared method. Factory methods (FromNodes, FromElement,
 * FromDuplicateCodeItem and their variants) clone the selected nodes into a private method built
 * from the enclosing member, with parameters computed from the variables the range uses. Normalize
 * must be called before most lookups: it translates that method into a normalized form and keeps
 * the NormalizationContext that maps original variables to normalized names. Name and variable
 * lookups then go through the normalized names shared by two blocks, so a call site written for
 * one block can be rewritten in terms of another. A separate small class carries the outcome of
 * matching two blocks.
 */
using System;
using System.Collections.Generic;
using System.CodeDom;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    /// <summary>
    /// Holds one duplicate: where it came from in the source, a cloned method containing its nodes,
    /// and, after normalization, the normalized method and the mapping context between the two.
    /// </summary>
    public class DuplicateCodeBlock {
        #region ivars
        /// <summary>
        /// Member (method, property or event) that encloses the duplicated code in the source tree.
        /// </summary>
        private IElement _OriginalParent;
        private SourceRange _OriginalRange;

        /// <summary>
        /// Cloned method holding copies of the block's nodes; lookups by name and by range run
        /// against this tree, not the live source.
        /// </summary>
        private IElement _OriginalBlockMethod;
        /// <summary>
        /// Cached call expression for the block method; built lazily by the CallingSide getter.
        /// </summary>
        private LanguageElement _CallingSide;

        private IElement _NormalizedBlockMethod;

        /// <summary>
        /// Set only by Normalize; while it is null, every lookup that depends on variable mapping
        /// returns null or falls back to unnormalized data.
        /// </summary>
        private NormalizationContext _Context;
        private bool _IsWholeMethodBlock;
        /// <summary>
        /// Generated parameter mapped to the declaration it stands for; filled only when the block
        /// is built through CreateMethodForNodesBlock.
        /// </summary>
        private Dictionary<IElement, IElement> _ParamToDeclarationMap;
        #endregion

        public DuplicateCodeBlock() {
        }

        #region Element helpers
        /// <summary>
        /// Finds the original variable by name, narrowing it by name range when one is given, and
        /// returns the name the normalizer gave it; null when any step fails.
        /// </summary>
        string GetNormalizedVariableName(string name, SourceRange nameRange) {
            if (OriginalBlockMethod == null || Context == null) return null;
            IElement originalVar = OriginalBlockMethod.FindChildByName(name);
            if (originalVar == null) return null;
            
            // FindChildByName returns one match, which may be a different variable with the same
            // name; when a range is given and differs from that match, the whole tree is searched
            // for the variable at that exact range.
            if (!nameRange.IsEmpty) {
                if (nameRange != originalVar.FirstNameRange.ToSourceRange()) {
                    originalVar = GetChildByRange(OriginalBlockMethod, name, nameRange);
                    if (originalVar == null) return null;
                }
            }
            NormalizationElementMapping normalizationMapping = Context.GetVariableMapping();
            if (normalizationMapping == null) return null;
            IElement normalizedVar = normalizationMapping.GetNormalization(originalVar);
            if (normalizedVar == null) return null;
            return normalizedVar.Name;
        }
        /// <summary>
        /// Depth-first search for the element whose name and first name range both equal the given
        /// ones; the element itself is tested before its children and the first hit wins.
        /// </summary>
        IElement GetChildByRange(IElement element, string name, SourceRange nameRange) {
            if (element == null || nameRange.IsEmpty) return null;
            if (element.Name == name && element.FirstNameRange.ToSourceRange() == nameRange) return element;

            foreach (IElement child in element.AllChildren) {
                IElement result = GetChildByRange(child, name, nameRange);
                if (result != null) return result;
            }
            return null;
        }
        /// <summary>
        /// Returns the first entry of the list below, which is the variable enclosing the inlined
        /// expression and may itself be null.
        /// </summary>
        internal IBaseVariable GetOriginalInlinedVariableDeclaration(IExpression inlinedExpression) {
            IEnumerable<IBaseVariable> originalInlinedVariableDeclarations = GetOriginalInlinedVariableDeclarations(inlinedExpression);
            if (originalInlinedVariableDeclarations == null) return null;
            foreach (IBaseVariable variable in originalInlinedVariableDeclarations) {
                return variable;
            }
            return null;
        }
        /// <summary>
        /// Maps a normalized inlined expression back to the original tree and collects the variable
        /// declaring it plus every variable declared inside the expression; null when no original
        /// expression is found.
        /// </summary>
        internal IEnumerable<IBaseVariable> GetOriginalInlinedVariableDeclarations(IExpression inlinedExpression) {
            List<IBaseVariable> variables = new List<IBaseVariable>();
            IElement originalExpression = GetOriginalElement(inlinedExpression);
            IExpression expression = originalExpression as IExpression;
            if (expression == null) return null;
            // The cast yields null when no enclosing initialized or local variable exists, and
            // that null is still added as the first entry, so callers must skip null items.
            IBaseVariable varWithInliningExpression = expression.GetParent(LanguageElementType.InitializedVariable, LanguageElementType.LocalFieldVariable, LanguageElementType.CodeAPart) as IBaseVariable;
            variables.Add(varWithInliningExpression);

            IElementCollection subvariables = ElementCollector.Collect(expression, new ElementTypeFilter(typeof(IBaseVariable)));
            if (subvariables != null && subvariables.Count > 0) {
                foreach (IBaseVariable subvariable in subvariables) {
                    variables.Add(subvariable);
                }
            }
            return variables;
        }
        /// <summary>
        /// Prefers the name of a real original element; when none exists, asks the variable mapping
        /// for the original name of the normalized name. Context must be set for this fallback to
        /// be reached.
        /// </summary>
        internal string GetOriginalVariableName(string name) {
            IElement originalVariable = GetOriginalVariable(name);
            if (originalVariable != null) return originalVariable.Name;
            NormalizationElementMapping normalizationMapping = Context.GetVariableMapping();
            if (normalizationMapping != null) return normalizationMapping.GetOriginalName(name);
            return null;
        }
        /// <summary>
        /// Resolves a normalized variable name to the original declaration; a name absent from the
        /// normalized method is treated as a variable removed by inlining.
        /// </summary>
        internal IElement GetOriginalVariable(string name) {
            if (NormalizedBlockMethod == null || Context == null) return null;
            IElement normalizedVariable = NormalizedBlockMethod.FindChildByName(name);
            if (normalizedVariable == null) return GetDeletedVariable(name);
            NormalizationElementMapping normalizationMapping = Context.GetVariableMapping();
            if (normalizationMapping == null) return null;
            IElement originalVariable = normalizationMapping.GetOriginal(normalizedVariable);
            return originalVariable;
        }
        /// <summary>
        /// For each inlined expression recorded in the context, normalizes the names of its
        /// original variables and returns the first whose normalized name equals the requested one.
        /// </summary>
        internal IElement GetDeletedVariable(string name) {
            if (Context == null || Context.InlinedVariablesExpressions == null) return null;
            foreach (IElement inlined in Context.InlinedVariablesExpressions) {
                IExpression inlinedExpression = inlined as IExpression;
                if (inlinedExpression == null) continue;
                IEnumerable<IBaseVariable> originalInlinedVariables = GetOriginalInlinedVariableDeclarations(inlinedExpression);
                if (originalInlinedVariables == null) continue;
                foreach (IBaseVariable originalVar in originalInlinedVariables) {
                    if (originalVar == null) continue;
                    // An empty range means only the name is used, so the first variable with that
                    // name in the original method is the one normalized.
                    string normalizedVarName = GetNormalizedVariableName(originalVar.Name, SourceRange.Empty);
                    if (normalizedVarName != name) continue;
                    return originalVar;
                }
            }
            return null;
        }
        /// <summary>
        /// Looks up a parameter of a member by name, returning null for members without a parameter
        /// list.
        /// </summary>
        IParameterElement FindParameter(IElement element, string name) {
            if (element == null) return null;
            // Matching is case sensitive unless the element's project says otherwise; elements
            // without a project keep the case-sensitive default.
            bool caseSensitive = true;
            IProjectElement project = element.Project;
            if (project != null) caseSensitive = project.IsCaseSensitive(element);

            IWithParameters memberWithParams = element as IWithParameters;
            if (memberWithParams == null) return null;
            IParameterElementCollection parameters = memberWithParams.Parameters;
            foreach (IParameterElement parameter in parameters) {
                // The third argument of string.Compare is ignoreCase, hence the negation.
                if (parameter != null && string.Compare(name, parameter.Name, !caseSensitive) == 0) {
                    return parameter;
                }
            }
            return null;
        }
        /// <summary>
        /// Rewrites one argument, in place, from this block's parameter name to the matching
        /// variable in the other block, and brings its ref/out direction in line with the other
        /// block's parameter.
        /// </summary>
        void ChangeArgumentRelativeToBlock(DuplicateCodeBlock block, LanguageElement argument, ILanguageElementNameFormatter nameFormatter) {
            if (block == null || argument == null) return;

            IElement thisMethod = OriginalBlockMethod;
            if (thisMethod == null) return;

            IElement blockMethod = block.OriginalBlockMethod;
            if (blockMethod == null) return;

            string argumentName = argument.Name;
            // Formatting is stripped before lookups and added back before the name is written, so
            // lookups work on the bare name.
            if (nameFormatter != null)argumentName = nameFormatter.RemoveFormatting(argumentName);

            IParameterElement thisMethodParam = FindParameter(thisMethod, argumentName);
            // Only arguments that name a parameter of this block's method are rewritten; anything
            // else is left untouched.
            if (thisMethodParam == null) return;

            IElement paramInBlockVariable = GetVariableRelativeToBlock(block, argumentName, argument.NameRange);
            // When the other block has no counterpart, the argument is renamed to the formatted
            // empty string.
            string paramInBlockVariableName = string.Empty;
            if (paramInBlockVariable != null) paramInBlockVariableName = paramInBlockVariable.Name;
            if (nameFormatter != null) paramInBlockVariableName = nameFormatter.AddFormatting(paramInBlockVariableName);
            argument.Name = paramInBlockVariableName;

            // Direction can only be carried by a reference expression, so other argument kinds
            // stop here after renaming.
            if (!(argument is ElementReferenceExpression)) return;

            IParameterElement paramInBlockMethod = FindParameter(blockMethod, paramInBlockVariable != null ? paramInBlockVariable.Name : string.Empty);
            if (paramInBlockMethod == null) return;

            ArgumentDirectionExpression argumentParent = argument.Parent as ArgumentDirectionExpression;
            // An existing direction wrapper is updated in place rather than wrapped a second time.
            if (argumentParent != null) {
                argumentParent.Direction = paramInBlockMethod.Direction;
                return;
            }
            // A plain argument gets a direction wrapper only for non-In directions; the wrapper
            // holds a clone and replaces the original argument in its parent.
            if (paramInBlockMethod.Direction != ArgumentDirection.In) {
                Expression cloneArgument = argument.Clone() as Expression;
                argumentParent = new ArgumentDirectionExpression(paramInBlockMethod.Direction, cloneArgument);
                LanguageElement.ReplaceChildElement(argument, argumentParent);
            }
        }
        #endregion

        #region OriginalBlockMethod generation
        /// <summary>
        /// True when enumerating the nodes finds at least one Return element; the count is used
        /// only as a yes/no flag.
        /// </summary>
        static bool HasReturnStatements(LanguageElementCollection nodes) {
            ElementList detailNodes = new ElementList(nodes, false);
            ElementEnumerable strictReturns = new ElementEnumerable(detailNodes, LanguageElementType.Return, true);
            int count = 0;
            foreach (LanguageElement elem in strictReturns) { count++; }
            return count > 0;
        }
        /// <summary>
        /// Copies the enclosing member's return type onto the generated method only when the block
        /// returns a value; otherwise the method keeps no type reference and FromNodes marks it
        /// void.
        /// </summary>
        static void SetMethodAndCallingSideTypes(LanguageElementCollection nodes, Member blockParent, Method method) {
            // Set method type for the resulting method by type the calling side element has
            if (HasReturnStatements(nodes)) {
                if (blockParent.MemberTypeReference != null) {
                    method.SetMemberTypeReference(blockParent.MemberTypeReference.Clone() as TypeReferenceExpression);
                }
                if (!string.IsNullOrEmpty(blockParent.MemberType)) {
                    method.MemberType = blockParent.MemberType;
                }
            }
        }
        /// <summary>
        /// Produces the member's body nodes for whole-method comparison; a member whose only node
        /// is a Return contributes that return's detail nodes instead of the Return itself.
        /// </summary>
        static LanguageElementCollection GetBlockParentNodes(Member blockParent) {
            LanguageElementCollection blockParentNodes = new LanguageElementCollection();

            if (blockParent.NodeCount == 1) {
                Return blockParentReturn = blockParent.Nodes[0] as Return;
                if (blockParentReturn != null) {
                    blockParentNodes.AddRange(blockParentReturn.DetailNodes);
                    return blockParentNodes;
                }
            }
            blockParentNodes.AddRange(blockParent.Nodes);
            return blockParentNodes;
        }
        /// <summary>
        /// Builds a method named after the enclosing member, with its generic modifier, computed
        /// parameters and cloned copies of the nodes; also reports whether the nodes are exactly
        /// the member's whole body.
        /// </summary>
        static Method CreateMethodForNodesBlock(DuplicateCodeBlock resultBlock, LanguageElementCollection nodes, SourceRange range, Member blockParent, out bool isWholeMethod) {
            isWholeMethod = false;
            if (blockParent == null) return null;

            Method method = new Method(blockParent.Name);
            GenericModifier modifier = blockParent.GenericModifier;
            if (modifier != null) {
                method.SetGenericModifier(modifier.Clone() as GenericModifier);
            }
            // Get required parameters for method
            LanguageElement resultParams;
            Dictionary<IElement, IElement> paramToDeclarationMap = new Dictionary<IElement, IElement>();
            ParametersHelperContext paramContext = new ParametersHelperContext();
            paramContext.CheckFirstReferenceInsideIsReassignment = false;
            // Parameters are computed from the variables referenced in the source range; the
            // helper also fills the parameter-to-declaration map that is stored on the block.
            LanguageElementCollection requiredParameters = ParametersHelper.CalculateRequiredParameters(blockParent, range, null, null, paramToDeclarationMap, paramContext, out resultParams);
            resultBlock._ParamToDeclarationMap = paramToDeclarationMap;

            SetMethodAndCallingSideTypes(nodes, blockParent, method);

            // Set parameter list for generated method
            if (requiredParameters != null && requiredParameters.Count > 0) method.AddParameters(requiredParameters);

            // Set node of generated method
            LanguageElementCollection newMethodNodes = new LanguageElementCollection();
            LanguageElementCollection blockParentNodes = GetBlockParentNodes(blockParent);

            // The block covers the whole method only if its node count equals the body's and every
            // node is found in the body. For example, a body of 3 statements with all 3 selected
            // gives true; selecting 2 of them gives false at this line.
            bool isMethodCandidate = blockParentNodes.Count == nodes.Count;
            isWholeMethod = isMethodCandidate;
            foreach (LanguageElement source in nodes) {
                // Once one node is missing from the body, the flags stay false for the remaining
                // nodes; cloning continues regardless.
                if (isMethodCandidate && !blockParentNodes.Contains(source)) {
                    isWholeMethod = false;
                    isMethodCandidate = false;
                }
                LanguageElement clone = source.Clone() as LanguageElement;
                if (clone != null) method.AddNode(clone);
            }

            return method;
        }
        /// <summary>
        /// Main factory: records the source parent and range, builds the block method, then makes
        /// it private, void or non-void by its return type, and attaches it to the parent's
        /// container.
        /// </summary>
        public static DuplicateCodeBlock FromNodes(LanguageElementCollection nodes) {
            if (nodes == null || nodes.Count == 0) return null;
            DuplicateCodeBlock resultBlock = new DuplicateCodeBlock();
            SourceRange originalRange = nodes.GetRange();
            LanguageElement firstElement = nodes[0];
            // The parent is taken from the first node only, so all nodes are assumed to share that
            // member.
            Member blockParent = firstElement.GetParentMethodOrPropertyOrEvent() as Member;

            resultBlock.OriginalParent = blockParent;
            resultBlock.OriginalRange = originalRange;

            Method method = null;
            bool isWholeMethodBlock;
            // A selected method is cloned as is; the helper is still run over its body, but its
            // returned method is discarded and the call only supplies the parameter map and the
            // whole-method flag.
            if (firstElement is Method) {
                method = firstElement.Clone() as Method;
                LanguageElementCollection tmpNodes = new LanguageElementCollection();
                tmpNodes.AddRange(method.Nodes); 
                CreateMethodForNodesBlock(resultBlock, tmpNodes, method.BlockCodeRange, blockParent, out isWholeMethodBlock);
            } else
                method = CreateMethodForNodesBlock(resultBlock, nodes, originalRange, blockParent, out isWholeMethodBlock);

            resultBlock._IsWholeMethodBlock = isWholeMethodBlock;

            if (method != null) {
                if (method.MemberTypeReference == null)
                    method.MethodType = MethodTypeEnum.Void;
                else
                    method.MethodType = MethodTypeEnum.NonVoid;
                method.Visibility = MemberVisibility.Private;

                // The method is attached to the member's parent when there is one, otherwise to
                // the member itself.
                if (blockParent.Parent != null)
                    method.SetParent(blockParent.Parent);
                else
                    method.SetParent(blockParent);
            }

            resultBlock.OriginalBlockMethod = method;

            return resultBlock;
        }
        /// <summary>
        /// Flattens an element's nodes into the collection, skipping nodes of the listed element
        /// types and descending into Block nodes.
        /// </summary>
        static void AddNodesOfElement(LanguageElementCollection resultCollection, LanguageElement element, params LanguageElementType[] skipTypes) {
            foreach (LanguageElement node in element.Nodes) {
                bool skip = false;
                if (skipTypes != null) {
                    foreach (LanguageElementType type in skipTypes) {
                        if (node.ElementType == type) {
                            skip = true;
                            break;
                        }
                    }
                }
                if (skip) continue;

                if (node is Block) {
                    AddNodesOfElement(resultCollection, node, skipTypes);
                    // Recursion into the first Block node ends this loop, so nodes after that
                    // block at the current level are not added.
                    return;
                }
                resultCollection.Add(node);
            }
        }
        /// <summary>
        /// Converts source-model nodes into cloned language elements and appends them; returns
        /// false only when the input is null. The reason output is always left at Unknown.
        /// </summary>
        static bool CollectNodes(IEnumerable<IElement> parentCollection, LanguageElementCollection resultCollection, out ConsolidationUnavailableReason unavailableReason) {
            unavailableReason = ConsolidationUnavailableReason.Unknown;
            if (parentCollection == null) return false;
            if (resultCollection == null) resultCollection = new LanguageElementCollection();
            List<IElement> nodes = new List<IElement>(parentCollection);
            for (int i = 0; i < nodes.Count; i++) {
                IElement node = nodes[i];
                LanguageElement nodeElement = null;
                // Language elements are cloned; other element kinds are converted, and a failed
                // conversion yields null.
                if (node is LanguageElement) nodeElement = node.Clone() as LanguageElement;
                else nodeElement = node.ToLanguageElement();
                
                if (nodeElement != null) {
                    // A lone case clause contributes the contents of its case block rather than
                    // the case itself.
                    if (nodes.Count == 1 && nodeElement is Case) {
                        AddNodesOfElement(resultCollection, nodeElement, LanguageElementType.CaseBlock);
                        return true;
                    }
                    resultCollection.Add(nodeElement);
                }
                else if (node is IStatement) {
                    // A statement that cannot be converted is replaced by its children; the
                    // recursion's result is returned at once, so nodes after it in this list are
                    // not processed.
                    return CollectNodes(node.Children, resultCollection, out unavailableReason);
                }
            }
            return true;
        }
        #endregion

        #region Block generation from element
        /// <summary>
        /// Cheaper factory: clones the whole enclosing member without collecting or cloning
        /// individual nodes and without computing parameters or the whole-method flag.
        /// </summary>
        static DuplicateCodeBlock LiteFromElement(IElement node) {
            if (node == null) return null;
            DuplicateCodeBlock resultBlock = new DuplicateCodeBlock();
            SourceRange originalRange = (SourceRange)node.FirstRange;
            IElement blockParent = null;
            if (ElementFilters.IsMethod(node) || ElementFilters.IsProperty(node) || ElementFilters.IsEvent(node)) {
                blockParent = node;
            }
            else {
                blockParent = node.ParentMethodOrPropertyOrEvent;
            }
            if (blockParent == null) { 
                return null;
            }
            // An accessor inside a property or event is lifted to that property or event, so the
            // whole member is the parent.
            if (blockParent.Parent is IPropertyElement || blockParent.Parent is IEventElement) {
                blockParent = blockParent.Parent;
            }

            resultBlock.OriginalParent = blockParent;
            resultBlock.OriginalRange = originalRange;

            // The clone is attached to the parent's container (or to the parent itself) only when
            // it supports modification.
            IElement method = blockParent.Clone();
            IElementModifier blockParentModifier = method as IElementModifier;
            if (blockParentModifier != null) {
                if (blockParent.Parent != null)
                    blockParentModifier.SetParent(blockParent.Parent);
                else
                    blockParentModifier.SetParent(blockParent);
            }

            resultBlock.OriginalBlockMethod = method;
            return resultBlock;
        }
        /// <summary>
        /// Chooses between the full conversion path and the lightweight member clone.
        /// </summary>
        public static DuplicateCodeBlock FromElement(IElement node, bool restoreToLanguageElement) {
            if (restoreToLanguageElement) return FromElement(node);
            return LiteFromElement(node);
        }
        /// <summary>
        /// Uses the same parent resolution as LiteFromElement, including lifting accessors to their
        /// property or event, without building a block.
        /// </summary>
        public static IElement CalculateOriginalParent(IElement nearestNode) {
            if (nearestNode == null) {
                return null;
            }
            IElement blockParent = null;
            if (ElementFilters.IsMethod(nearestNode) || ElementFilters.IsProperty(nearestNode) || ElementFilters.IsEvent(nearestNode)) {
                blockParent = nearestNode;
            }
            else {
                blockParent = nearestNode.ParentMethodOrPropertyOrEvent;
            }
            if (blockParent == null) {
                return null;
            }
            if (blockParent.Parent is IPropertyElement || blockParent.Parent is IEventElement) {
                blockParent = blockParent.Parent;
            }
            return blockParent;
        }
        /// <summary>
        /// Converts the single element to language nodes; if that yields one member other than a
        /// variable, the block is built from that member's body instead of from the member.
        /// </summary>
        public static DuplicateCodeBlock FromElement(IElement node) {
            if (node == null) return null;
            List<IElement> nodes = new List<IElement>();
            nodes.Add(node);
            LanguageElementCollection resultCollection = new LanguageElementCollection();
            ConsolidationUnavailableReason unavailableReason;
            if (!CollectNodes(nodes, resultCollection, out unavailableReason)) return null;
            LanguageElement firstNode = resultCollection.Count == 1 ? resultCollection[0] : null;
            if (firstNode != null && firstNode is Member 
                && !(firstNode is BaseVariable)) {
                LanguageElementCollection childrenNodes = new LanguageElementCollection();
                childrenNodes.AddRange((resultCollection[0] as Member).Nodes);
                return FromNodes(childrenNodes);
            }
            return FromNodes(resultCollection);
        }
        #endregion
        #region Block generation from DuplicateCodeItem
        /// <summary>
        /// Builds a block from a clone of the enclosing method whose code is swapped for the item's
        /// nodes, without converting them; OriginalParent and OriginalRange stay unset, and when
        /// the first node is itself a method that clone is used directly.
        /// </summary>
        public static DuplicateCodeBlock FromDuplicateCodeItemWithoutConversion(DuplicateCodeItem item) {            
            DuplicateCodeBlock resultBlock = new DuplicateCodeBlock();
            IElement firstNode = item.FirstNode;
            if (firstNode == null) return null;
            if (firstNode is IMethodElement) {
                resultBlock._OriginalBlockMethod = firstNode.Clone() as IMethodElement;
                return resultBlock;
            }
            if (firstNode.ParentMethod == null) return null;
            IMethodElement originalMethod = firstNode.ParentMethod.Clone() as IMethodElement;
            if (originalMethod == null) return null;
            IElementModifier originalMethodModifier = originalMethod as IElementModifier;
            if (originalMethodModifier == null) return null;

            int nodesCount = originalMethod.CodeChildren.Count;
            // Children are removed back to front so the remaining indices stay valid during
            // removal.
            for (int i = nodesCount - 1; i >= 0; i--) {
                originalMethodModifier.ReplaceChild(originalMethod.CodeChildren[i], null);
            }
            List<IElement> nodes = new List<IElement>(item.Nodes);
            if (nodes == null || nodes.Count <= 0) return null;
            // Inserting at index 0 in reverse order keeps the original order: for nodes A, B, C,
            // inserting C, then B, then A gives A, B, C.
            for (int i = nodes.Count - 1; i >= 0; i--) {
                originalMethodModifier.InsertChild(0, nodes[i]);
            }
            resultBlock._OriginalBlockMethod = originalMethod;
            return resultBlock;
        }
        /// <summary>
        /// Same path as FromElement(IElement), but over all nodes of the duplicate item.
        /// </summary>
        public static DuplicateCodeBlock FromDuplicateCodeItem(DuplicateCodeItem item) {
            if (item == null) return null;
            LanguageElementCollection resultCollection = new LanguageElementCollection();
            ConsolidationUnavailableReason unavailableReason;
            if (!CollectNodes(item.Nodes, resultCollection, out unavailableReason)) return null;
            LanguageElement firstNode = resultCollection.Count == 1 ? resultCollection[0] : null;
            if (firstNode != null && firstNode is Member
                && !(firstNode is BaseVariable)) {
                LanguageElementCollection childrenNodes = new LanguageElementCollection();
                childrenNodes.AddRange((resultCollection[0] as Member).Nodes);
                return FromNodes(childrenNodes);
            }
            return FromNodes(resultCollection);
        }
        #endregion

        /// <summary>
        /// Normalizes with a fresh normalizer.
        /// </summary>
        public void Normalize() {
            SourceTreeNormalizer normalizer = new SourceTreeNormalizer();
            Normalize(normalizer);
        }
        /// <summary>
        /// A new context is opened before translating so mappings from earlier blocks do not mix
        /// into this one; the context and the normalized method are then stored together.
        /// </summary>
        public void Normalize(SourceTreeNormalizer normalizer) {
            if (normalizer == null) return;
            normalizer.SetNewContext();

            IElement normalizedBlockMethod = normalizer.Translate(OriginalBlockMethod);
            _Context = normalizer.Context;
            _NormalizedBlockMethod = normalizedBlockMethod;
        }
        /// <summary>
        /// Before normalization, returns the parameters and locals of the block method; afterwards,
        /// the variables recorded by the context.
        /// </summary>
        public IEnumerable<IBaseVariable> GetOriginalVariables() {
            if (_Context == null) return NormalizationUtils.ConvertToList<IBaseVariable>(NormalizationUtils.GetParamsAndLocals(_OriginalBlockMethod));
            return _Context.GetOriginalVariables();
        }
        /// <summary>
        /// Before normalization, the references are found directly in the tree; afterwards, the
        /// context supplies them.
        /// </summary>
        public IEnumerable<IElement> GetOriginalReferences(IBaseVariable variable) {
            if (_Context == null) return NormalizationUtils.ConvertToList<IElement>(((IElement)variable).FindAllReferences());
            return _Context.GetOriginalReferences(variable);
        }
        /// <summary>
        /// Returns the declaration a generated parameter was computed from, or the parameter itself
        /// when no mapping exists.
        /// </summary>
        public IBaseVariable GetOriginalDeclarationForParameterIfPossible(IBaseVariable param) {
            if (_ParamToDeclarationMap != null && _ParamToDeclarationMap.ContainsKey(param))
                return _ParamToDeclarationMap[param] as IBaseVariable;
            return param;
        }
        /// <summary>
        /// Reorders the block method's parameters to follow the normalized method's order, so two
        /// normalized blocks expose the same signature order.
        /// </summary>
        internal void SortParameters() {
            IMethodElement normalizedMethod = NormalizedBlockMethod as IMethodElement;
            if (normalizedMethod == null) return;
            Method originalMethod = OriginalBlockMethod as Method;
            if (originalMethod == null) return;
            LanguageElementCollection sortedParameters = new LanguageElementCollection();
            foreach (IParameterElement parameter in normalizedMethod.Parameters) {
                IParameterElement original = GetOriginalElement(parameter) as IParameterElement;
                // If any normalized parameter has no original counterpart, the method is left
                // unchanged.
                if (original == null) return;
                sortedParameters.Add(original.ToLanguageElement());
            }
            bool needSort = false;
            // Parameters are compared position by position; one difference triggers replacing the
            // whole list with the sorted one.
            for (int i = 0; i < originalMethod.ParameterCount; i++) {
                if (originalMethod.Parameters[i] != sortedParameters[i]) {
                    needSort = true;
                    break;
                }
            }
            if (needSort) {
                LanguageElementCollection tmp = new LanguageElementCollection();
                tmp.AddRange(originalMethod.Parameters);
                originalMethod.RemoveParameters(tmp);
                originalMethod.AddParameters(sortedParameters);
            }
        }

        public bool IsInlinedVariableExpression(IElement expression) {
            if (expression == null || _Context == null) return false;
            if (_Context.IsInlinedVariableExpression(expression)) return true;
            return false;
        }
        /// <summary>
        /// Checks only the descendants, not the expression itself, recursing through each child.
        /// </summary>
        public bool HasInlinedVariableExpression(IElement expression) {
            if (expression == null || _Context == null) return false;
            foreach (IElement child in expression.AllChildren) {
                if (_Context.IsInlinedVariableExpression(child)) return true;
                if (HasInlinedVariableExpression(child)) return true;
            }
            return false;
        }

        /// <summary>
        /// Returns true when any parameter of the method has the given name, whatever its
        /// direction.
        /// </summary>
        static bool HasOutParameter(IMethodElement parentMethod, string leftSideName) {
            if (parentMethod == null || string.IsNullOrEmpty(leftSideName)) return false;
            foreach (Param parameter in parentMethod.Parameters) {
                if (parameter.Name == leftSideName) return true;
            }
            return false;
        }
        /// <summary>
        /// Decides whether an original element's parent corresponds to the normalized element's
        /// parent: same element type and a name equal to the parent's original name.
        /// </summary>
        static bool IsAppropriateParent(IElement itemParent, IElement expParent, NormalizationContext context) {
            if (itemParent == null || expParent == null) return false;
            string originalName = GetOriginalNameFromContext(expParent, context);
            if (itemParent.ElementType == expParent.ElementType && itemParent.Name == originalName) return true;
            // Also accepts an original assignment matching a normalized local declaration of the
            // same name, provided that name is a parameter of the original method.
            if (itemParent.ElementType == LanguageElementType.AssignmentStatement
                && expParent.ElementType == LanguageElementType.LocalFieldVariable) {
                string leftSideName = (itemParent as IAssignmentStatement).LeftSide.Name;
                if (expParent.Name == leftSideName) {
                    IMethodElement parentMethod = itemParent.ParentMethod;
                    if (HasOutParameter(parentMethod, leftSideName)) return true;
                }
            }
            return false;
        }
        public static IElement GetOriginalElement(IElement originalBlockMethod, IElement element) {
            return GetOriginalElement(null, originalBlockMethod, element);
        }
        static string GetOriginalNameFromContext(IElement element, NormalizationContext context) {
            string elementName = element.Name;
            if (context != null) {
                NormalizationElementMapping variableMapping = context.GetVariableMapping();
                if (variableMapping != null) elementName = variableMapping.GetOriginalName(elementName);
            }
            return elementName;
        }
        /// <summary>
        /// Scans every element of the original block method for one whose name equals the element's
        /// original name and whose position matches; the first match is returned, or null.
        /// </summary>
        public static IElement GetOriginalElement(NormalizationContext context, IElement originalBlockMethod, IElement element) {
            if (element == null || originalBlockMethod == null) return null;
            IEnumerable<IElement> elements = SourceModelUtils.GetElementEnumerator(originalBlockMethod, new ElementTypeFilter(typeof(IElement)));

            IElement originalElement = null;
            string originalName = GetOriginalNameFromContext(element, context);
            // This flag is true when the element has a name range; the parent comparison below
            // applies only when it is false.
            bool elementHasNoNames = !element.FirstNameRange.IsEmpty;
            foreach (IElement itemElement in elements) {
                if (itemElement.Name != originalName) continue;
                IElement itemParent = itemElement.Parent;
                IElement expParent = element.Parent;
                if ((!elementHasNoNames && IsAppropriateParent(itemParent, expParent, context))
                    || (itemElement.FirstNameRange == element.FirstNameRange && itemElement.ElementType == element.ElementType)) {
                    originalElement = itemElement;
                    break;
                }
            }
            return originalElement;
        }
        public IElement GetOriginalElement(IElement element) {
            return GetOriginalElement(Context, OriginalBlockMethod, element);
        }

        #region Properties
        public IElement OriginalParent {
            get { return _OriginalParent; }
            set { _OriginalParent = value; }
        }
        public SourceRange OriginalRange {
            get { return _OriginalRange; }
            set { _OriginalRange = value; }
        }
        public IElement OriginalBlockMethod {
            get { return _OriginalBlockMethod; }
            set { _OriginalBlockMethod = value; }
        }
        /// <summary>
        /// Built on first read as a call to the block method with one reference argument per
        /// parameter, each wrapped with its direction unless it is In; the result is cached until
        /// replaced through the setter.
        /// </summary>
        public LanguageElement CallingSide {
            get { 
                if (_CallingSide == null) {
                    Method method = OriginalBlockMethod as Method;
                    // Blocks whose method is not a Method return null and are not cached.
                    if (method == null) return null;
                    MethodReferenceExpression methodReference = new MethodReferenceExpression(method.Name);
                    _CallingSide = new MethodCallExpression(methodReference);
                    foreach (Param param in method.Parameters) {
                        Expression arg = new ElementReferenceExpression(param.Name);
                        if (param.Direction != ArgumentDirection.In)
                            arg = new ArgumentDirectionExpression(param.Direction, arg);
                        (_CallingSide as MethodCallExpression).AddArgument(arg);
                    }
                }
                return _CallingSide;
            }
            set { _CallingSide = value; }
        }
        public IElement NormalizedBlockMethod {
            get { return _NormalizedBlockMethod; }
            set { _NormalizedBlockMethod = value; }
        }
        public NormalizationContext Context {
            get { return _Context; }
        }
        public bool IsWholeMethodBlock {
            get { return _IsWholeMethodBlock; }
        }
        #endregion
        #region Element collection helpers
        /// <summary>
        /// Rewrites a list of call-site arguments for another block, dropping arguments that come
        /// back null.
        /// </summary>
        public LanguageElementCollection ChangeCallingSideRelativeToBlock(DuplicateCodeBlock block, LanguageElementCollection callingSide) {
            return ChangeCallingSideRelativeToBlock(block, callingSide, null);
        }
        public LanguageElementCollection ChangeCallingSideRelativeToBlock(DuplicateCodeBlock block, LanguageElementCollection callingSide, ILanguageElementNameFormatter nameFormatter) {
            if (callingSide == null) return null;
            LanguageElementCollection changedCallingSide = new LanguageElementCollection();
            foreach (LanguageElement argument in callingSide) {
                LanguageElement changedArgument = ChangeCallingSideRelativeToBlock(block, argument, nameFormatter);
                if (changedArgument != null) {
                    changedCallingSide.Add(changedArgument);
                }
            }
            return changedCallingSide;
        }
        public LanguageElement ChangeCallingSideRelativeToBlock(DuplicateCodeBlock block, LanguageElement callingSide) {
            return ChangeCallingSideRelativeToBlock(block, callingSide, null);
        }        
        /// <summary>
        /// Works on a clone, so the caller's element is unchanged; a variable is rewritten itself
        /// and then every element reference inside it is rewritten.
        /// </summary>
        public LanguageElement ChangeCallingSideRelativeToBlock(DuplicateCodeBlock block, LanguageElement callingSide, ILanguageElementNameFormatter nameFormatter) {
            if (callingSide == null || block == null) return null;
            LanguageElement newCallingSideArgument = callingSide.Clone() as LanguageElement;

            if (newCallingSideArgument is BaseVariable) ChangeArgumentRelativeToBlock(block, newCallingSideArgument, nameFormatter);
            Type[] elementReferenceExpr = { typeof(ElementReferenceExpression) };
            ElementEnumerable elements = new ElementEnumerable(newCallingSideArgument, elementReferenceExpr, true);
            foreach (LanguageElement argument in elements) {
                ChangeArgumentRelativeToBlock(block, argument, nameFormatter);
            }

            return newCallingSideArgument;
        }
        /// <summary>
        /// Returns the name of the variable in the other block that corresponds to the given name
        /// in this one, or null.
        /// </summary>
        public string GetVariableNameRelativeToBlock(DuplicateCodeBlock block, string name) {
            IElement localVariable = GetVariableRelativeToBlock(block, name, SourceRange.Empty);
            if (localVariable != null) return localVariable.Name;
            return null;
        }
        /// <summary>
        /// Translates a variable through the normalized name both blocks share: this block gives
        /// the normalized name N, and the other block resolves N back to its own original variable.
        /// Both blocks must be normalized in compatible contexts for N to line up.
        /// </summary>
        public IElement GetVariableRelativeToBlock(DuplicateCodeBlock block, string name, SourceRange nameRange) {
            string normalizedVarName = GetNormalizedVariableName(name, nameRange);
            if (string.IsNullOrEmpty(normalizedVarName)) return null;
            return block.GetOriginalVariable(normalizedVarName);
        }
        #endregion
    }

    /// <summary>
    /// Outcome of matching two duplicate blocks: a full-match flag, the detailed match result and
    /// two expression collections, one for each side.
    /// </summary>
    public class DuplicateCodeBlockMatchingResult {
        bool _FullMatch;
        MatchResult _MatchResult;

        /// <summary>
        /// The collections are created here and exposed read-only, so callers fill them in place
        /// instead of replacing them.
        /// </summary>
        ExpressionCollection _Expressions1 = new ExpressionCollection();
        ExpressionCollection _Expressions2 = new ExpressionCollection();
        
        public bool FullMatch {
            get { return _FullMatch; }
            set { _FullMatch = value; }
        }
        public MatchResult MatchResult {
            get { return _MatchResult; }
            set { _MatchResult = value; }
        }
        public ExpressionCollection Expressions1 {
            get { return _Expressions1; }
        }
        public ExpressionCollection Expressions2 {
            get { return _Expressions2; }
        }        
    }
}
