/*
 * Decides whether a group of duplicate code blocks can be merged into one shared method and, if
 * so, builds that method and the call that replaces each block. The public Consolidate normalizes
 * every block with a rule set. CalculateConsolidationDeclarationProperties then picks where the
 * shared method goes and rejects blocks with unsupported yields, stray break or continue, or
 * dependencies that cannot move. MatchBlocks compares each normalized block with the selected one,
 * builds a calling side per block and reconciles parameter types. FinalizeDeclarationConsolidation
 * settles argument directions and out parameters, ConsolidateBlockDifferences merges the recorded
 * differences, and the position helpers fill and then prune the list of places the code may go. A
 * failing step sets CanApply to false with an UnavailableReason and returns early; the
 * ConsolidationResult, its CodeDifferences and the ConsolidationDeclaration are the state these
 * steps share, in that order.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
#pragma warning disable 1591

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;
	using System.IO;

	/// <summary>
	/// Holds only the options as its own state; everything produced during a run lives in the
	/// ConsolidationResult and ConsolidationDeclaration objects that are created per call and
	/// passed from method to method.
	/// </summary>
	public class ConsolidationEngine {
		/// <summary>
		/// Compared against FullName by FindTypeInCollection and passed to the resolver by name;
		/// the generic name uses the backtick-arity form of the open IEnumerable&lt;T&gt;
		/// definition.
		/// </summary>
		const string STR_GenericIEnumerable = "System.Collections.Generic.IEnumerable`1";
		const string STR_IEnumerable = "System.Collections.IEnumerable";
		/// <summary>
		/// Suffixes and defaults for generated names: a type name "Foo" gives the helper
		/// "FooHelper" and the new ancestor "FooBase", a namespace "A.B" gives "A.BExtracted", and
		/// a project "App" placed in a new project gives "AppExtracted".
		/// </summary>
		const string STR_NewProject = "NewProject";
		const string STR_Extracted = "Extracted";
		const string STR_Helper = "Helper";
		const string STR_Base = "Base";

		const string DOT = ".";

		/// <summary>
		/// Can be null when null is passed to the constructor; the Options property replaces null
		/// with default options on first read, so other code reads options through Options rather
		/// than this field.
		/// </summary>
		ConsolidationOptions _Options;

		public ConsolidationEngine()
			: this(new ConsolidationOptions()) {
		}

		public ConsolidationEngine(ConsolidationOptions options) {
			_Options = options;
		}

		/// <summary>
		/// True only when the collection is non-empty and every reference is the Expression of a
		/// foreach statement, i.e. the variable is only ever iterated. A null or empty collection,
		/// or a null entry, gives false, so an unused parameter never qualifies for the enumerable
		/// fallback.
		/// </summary>
		bool OnlyForEachExpressionUsages(IElementCollection references) {
			if (references == null || references.Count == 0)
				return false;
			foreach (IElement reference in references) {
				if (reference == null)
					return false;
				IForEachStatement forEachStatement = reference.Parent as IForEachStatement;
				if (forEachStatement == null || forEachStatement.Expression != reference)
					return false;
			}
			return true;
		}

		/// <summary>
		/// Linear search by exact FullName. It returns the first match cast to ITypeElement, so it
		/// returns null both when nothing matches and when the first match is not a type element.
		/// </summary>
		ITypeElement FindTypeInCollection(System.Collections.IEnumerable collection, string fullName) {
			foreach (IElement item in collection) {
				if (item.FullName == fullName)
					return item as ITypeElement;
			}
			return null;
		}

		bool CollectionContainsType(System.Collections.IEnumerable collection, string fullName) {
			return FindTypeInCollection(collection, fullName) != null;
		}

		/// <summary>
		/// Resolves the non-generic IEnumerable by name in the scope of startElement.
		/// </summary>
		ITypeElement ResolveIEnumerableType(IElement startElement) {
			return ParserServices.SourceTreeResolver.ResolveType(startElement, STR_IEnumerable) as ITypeElement;
		}

		/// <summary>
		/// Builds the enumerable candidates for an array type. The non-generic IEnumerable is added
		/// first; then IEnumerable`1 is closed over the array's BaseType and inserted at index 0,
		/// so for int[] the result is [IEnumerable&lt;int&gt;, IEnumerable] and the generic form is
		/// searched first. A null or non-array reference gives an empty list; if the generic
		/// definition cannot be resolved or activated, only the non-generic entry remains.
		/// </summary>
		IElementCollection GetArrayIEnumerableTypes(ITypeReferenceExpression referenceTypeRef) {
			IElementCollection result = new IElementCollection();
			if (referenceTypeRef == null || !referenceTypeRef.IsArrayType)
				return result;
			result.Add(ResolveIEnumerableType(referenceTypeRef));
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			ITypeElement secondParameterEnumerableType = resolver.ResolveType((IElement)referenceTypeRef, STR_GenericIEnumerable) as ITypeElement;
			if (secondParameterEnumerableType == null)
				return result;
			LiteTypeReferenceExpressionCollection args = new LiteTypeReferenceExpressionCollection();
			args.Add(referenceTypeRef.BaseType);
			// Closes the generic definition over the single argument list; a new Hashtable is
			// passed on each call.
			secondParameterEnumerableType = GenericElementActivator.ActivateMemberIfNeeded(resolver, secondParameterEnumerableType, null, args, new Hashtable()) as ITypeElement;
			if (secondParameterEnumerableType == null)
				return result;
			result.Insert(0, secondParameterEnumerableType);
			return result;
		}

		/// <summary>
		/// For a type element, searches the type itself together with all of its resolved base
		/// types and returns the generic IEnumerable first and the non-generic one second, the same
		/// order the array case uses. Elements that are not type elements go to the array case, and
		/// anything else yields an empty list.
		/// </summary>
		IElementCollection GetBaseEnumerableTypes(IElement type) {
			IElementCollection result = new IElementCollection();
			ITypeElement typeElement = type as ITypeElement;
			if (typeElement != null) {
				IElementCollection baseTypes = new IElementCollection();
				baseTypes.Add(type);
				ITypeElement[] types = ParserServices.SourceTreeResolver.ResolveAllBaseTypes(typeElement);
				if (types != null && types.Length > 0)
					baseTypes.AddRange(types);
				ITypeElement genericEnumerable = FindTypeInCollection(baseTypes, STR_GenericIEnumerable);
				if (genericEnumerable != null)
					result.Add(genericEnumerable);
				ITypeElement enumerable = FindTypeInCollection(baseTypes, STR_IEnumerable);
				if (enumerable != null)
					result.Add(enumerable);
				return result;
			}
			return GetArrayIEnumerableTypes(type as ITypeReferenceExpression);
		}

		/// <summary>
		/// Last fallback of GetParametersCommonBaseType, used only when both parameters appear
		/// solely as foreach sources. Pairs are tried with the first parameter's candidates in the
		/// outer loop and the first equal pair wins; since each candidate list puts the generic
		/// interface ahead of the non-generic one, a shared generic interface is preferred over
		/// plain IEnumerable when both lists contain both. Returns null when no pair compares
		/// equal.
		/// </summary>
		IElement GetCommonEnumerableType(IElement firstParamType, IElement secondParamType, IElementCollection firstParamReferences, IElementCollection secondParamReferences) {
			if (!OnlyForEachExpressionUsages(firstParamReferences) || !OnlyForEachExpressionUsages(secondParamReferences))
				return null;
			IElementCollection firstParamEnumerableTypes = GetBaseEnumerableTypes(firstParamType);
			IElementCollection secondParamEnumerableTypes = GetBaseEnumerableTypes(secondParamType);
			if (firstParamEnumerableTypes == null || secondParamEnumerableTypes == null)
				return null;
			foreach (IElement first in firstParamEnumerableTypes) {
				foreach (IElement second in secondParamEnumerableTypes) {
					if (TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, first, second))
						return first;
				}
			}
			return null;
		}

		/// <summary>
		/// Looks for one type able to replace both parameter types. It resolves each parameter's
		/// type and its references, narrows each type with ResolveAccessedTypeElement, then tries
		/// equality, then an implicit conversion in either direction, then the enumerable fallback.
		/// A null at any of these steps means no common type and returns null.
		/// </summary>
		IElement GetParametersCommonBaseType(IParameterElement firstParameter, IParameterElement secondParameter) {
			if (firstParameter == null || secondParameter == null)
				return null;
			IElement firstParameterType = Helper.ResolveVariableType(firstParameter);
			IElement secondParameterType = Helper.ResolveVariableType(secondParameter);
			if (firstParameterType == null || secondParameterType == null)
				return null;
			IElementCollection firstParameterReferences = Helper.GetVariableReferences(firstParameter);
			IElementCollection secondParameterReferences = Helper.GetVariableReferences(secondParameter);
			if (firstParameterReferences == null || secondParameterReferences == null)
				return null;
			IElement firstParameterAccessedType = Helper.ResolveAccessedTypeElement(firstParameterType, firstParameterReferences);
			IElement secondParameterAccessedType = Helper.ResolveAccessedTypeElement(secondParameterType, secondParameterReferences);
			if (firstParameterAccessedType == null || secondParameterAccessedType == null)
				return null;
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			// Equal accessed types need no widening, so the first one serves for both parameters.
			if (TypeComparer.TypesAreEqual(resolver, firstParameterAccessedType, secondParameterAccessedType))
				return firstParameterAccessedType;
			// If the first type converts implicitly to the second, the second is the wider type
			// that can accept arguments of both, so it is returned; the next test is the same rule
			// the other way round.
			if (TypeComparer.HasImplicitConversion(resolver, firstParameterAccessedType, secondParameterAccessedType))
				return secondParameterAccessedType;
			if (TypeComparer.HasImplicitConversion(resolver, secondParameterAccessedType, firstParameterAccessedType))
				return firstParameterAccessedType;
			return GetCommonEnumerableType(firstParameterAccessedType, secondParameterAccessedType, firstParameterReferences, secondParameterReferences);
		}

		/// <summary>
		/// Called for each block from ConsolidateParameters. A false result aborts MatchBlocks with
		/// ParametersConsolidationFailed; null parameter collections count as success. Each
		/// parameter whose type differs is either widened to a common type on the declaration or
		/// turned into an introduced type parameter.
		/// </summary>
		bool ConsolidateParameterTypes(CodeDifferences codeDifferences, DuplicateCodeBlock currentBlock, DuplicateCodeBlock selectedBlock, ConsolidationDeclaration declaration, Method originalMethodElement) {
			IParameterElementCollection selectedParameters = ((IWithParameters)selectedBlock.NormalizedBlockMethod).Parameters;
			IParameterElementCollection currentParameters = ((IWithParameters)currentBlock.NormalizedBlockMethod).Parameters;
			if (selectedParameters == null || currentParameters == null)
				return true;
			// When the declaration's return type differs from this block's method return type, the
			// difference is recorded as an introduced type parameter; the result of that call is
			// not checked here, unlike the parameter case below.
			TypeReferenceExpression declarationReturnTypeReference = ((Member)declaration.GetMethodDeclaration()).MemberTypeReference;
			TypeReferenceExpression originalReturnTypeReference = ((Member)originalMethodElement).MemberTypeReference;
			if (declarationReturnTypeReference != null && originalReturnTypeReference != null && !TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, declarationReturnTypeReference, originalReturnTypeReference))
				Helper.AddIntroducedTypeParameter(codeDifferences, currentBlock, selectedBlock, originalReturnTypeReference, declarationReturnTypeReference);
			// Only positions present in both normalized methods are compared; extra trailing
			// parameters are handled by ConsolidateParameters, which can rebuild the declaration
			// from the longer method.
			int maxLength = Math.Min(selectedParameters.Count, currentParameters.Count);
			for (int i = 0; i < maxLength; i++) {
				// Maps the normalized parameters back to real ones: the selected block's against
				// the declaration being built and the current block's against its own converted
				// clone, so a type change below lands on the declaration.
				Param selectedParamClone = DuplicateCodeBlock.GetOriginalElement(selectedBlock.Context, declaration.Declaration, selectedParameters[i]) as Param;
				Param currentParamClone = DuplicateCodeBlock.GetOriginalElement(currentBlock.Context, originalMethodElement, currentParameters[i]) as Param;
				// Neither side maps back, so the position is skipped; if only one side maps, the
				// lists cannot be aligned and reconciliation fails.
				if (selectedParamClone == null && currentParamClone == null)
					continue;
				if (selectedParamClone == null || currentParamClone == null)
					return false;
				if (!TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, selectedParamClone, currentParamClone)) {
					IElement commonBaseType = GetParametersCommonBaseType(selectedParamClone, currentParamClone);
					// Widening the declaration's parameter to the common type is preferred; when
					// there is no common type or the current method returns that parameter
					// directly, a generic type parameter is introduced instead, and refusal of
					// either step fails the whole reconciliation.
					if (commonBaseType != null && CanReplaceParameterType(originalMethodElement, currentParamClone, commonBaseType)) {
						if (!ReplaceParameterType(declaration, selectedParamClone, commonBaseType))
							return false;
					}
					else if (!Helper.AddIntroducedTypeParameter(codeDifferences, currentBlock, selectedBlock, currentParamClone.MemberTypeReference, selectedParamClone.MemberTypeReference))
						return false;
				}
			}
			return true;
		}

		/// <summary>
		/// Forbids widening when the method contains a return statement whose expression is a bare
		/// element reference that resolves to this parameter, e.g. "return p;": widening p would
		/// also change the type of the returned value. Other uses such as "return p.Name;" do not
		/// block it.
		/// </summary>
		bool CanReplaceParameterType(Method originalMethod, Param param, IElement commonBaseType) {
			ElementEnumerable returnStatementEnumerable = new ElementEnumerable(originalMethod, LanguageElementType.Return, true);
			foreach (LanguageElement element in returnStatementEnumerable) {
				Return returnStatement = element as Return;
				if (returnStatement != null && returnStatement.Expression != null && !(returnStatement.Expression is PrimitiveExpression) && returnStatement.Expression is ElementReferenceExpression) {
					BaseVariable refVariable = returnStatement.Expression.GetDeclaration() as BaseVariable;
					if (refVariable != null && refVariable == param)
						return false;
				}
			}
			return true;
		}

		/// <summary>
		/// Copies base type data into the declaration for later base-class and new-ancestor
		/// positions. A null or System.Object base counts as no usable ancestor: the name is
		/// cleared, visibility is Public and IsAncestorInsideAssembly is false. Otherwise
		/// IsAncestorInsideAssembly is taken from InReferencedAssembly, and the using and assembly
		/// path are set only when the namespace and assembly are known, else left as they were.
		/// </summary>
		void InitializeAncestorProperties(ConsolidationDeclaration declaration, ITypeElement baseType) {
			if (baseType == null || baseType.FullName == "System.Object") {
				declaration.AncestorName = null;
				declaration.AncestorVisibility = MemberVisibility.Public;
				declaration.IsAncestorInsideAssembly = false;
				return;
			}
			declaration.AncestorName = Helper.GetGenericTypeFullName(baseType);
			declaration.AncestorVisibility = baseType.Visibility;
			declaration.IsAncestorInsideAssembly = baseType.InReferencedAssembly;
			if (baseType.ParentNamespace != null)
				declaration.AncestorUsing = baseType.ParentNamespace.FullName;
			if (baseType.AssemblyModel != null && baseType.AssemblyModel.Assembly != null)
				declaration.AncestorAssemblyPath = baseType.AssemblyModel.Assembly.Name;
		}

		/// <summary>
		/// Writes the position, kind, type name and insertion point in one place; a null
		/// declaration is ignored. The insertion point is derived from the target type and the
		/// position, see GetDeclarationInsertionPoint.
		/// </summary>
		void SetConsolidationDeclarationProperties(ConsolidationDeclaration declaration, ConsolidatedDeclarationPosition position, ConsolidatedDeclarationType type, string typeName, ITypeElement targetTypeElement) {
			if (declaration == null)
				return;
			declaration.Position = position;
			declaration.Type = type;
			declaration.TypeName = typeName;
			declaration.InsertionPoint = GetDeclarationInsertionPoint(targetTypeElement, position);
		}

		/// <summary>
		/// Chooses the target from the inheritance relation between the selected block's type and
		/// another block's type, using Is in both directions. Unrelated types force NewHelperClass,
		/// and once that flag is set, later related pairs change nothing. Types with the same full
		/// name give CurrentClass only while no base-class target was chosen. Otherwise the
		/// ancestor side is the target: if blockType.Is(originalType), the selected type is used;
		/// if originalType.Is(blockType), the block's type is used. Both flags live across the
		/// caller's loop.
		/// </summary>
		void SetConsolidationDeclarationProperties(ConsolidationDeclaration declaration, ITypeElement originalTypeElement, ITypeElement blockTypeElement, ref bool newHelperClassTargetSet, ref bool baseClassTargetSet) {
			bool originalIsBlockAncestor = originalTypeElement.Is(blockTypeElement);
			bool blockIsOriginalAncestor = blockTypeElement.Is(originalTypeElement);
			if (!originalIsBlockAncestor && !blockIsOriginalAncestor) {
				newHelperClassTargetSet = true;
				SetConsolidationDeclarationProperties(declaration, ConsolidatedDeclarationPosition.NewHelperClass, ConsolidatedDeclarationType.Class, originalTypeElement.Name, originalTypeElement);
				return;
			}
			if (!newHelperClassTargetSet) {
				if (originalTypeElement.FullName == blockTypeElement.FullName && !baseClassTargetSet) {
					SetConsolidationDeclarationProperties(declaration, ConsolidatedDeclarationPosition.CurrentClass, ConsolidatedDeclarationType.Method, originalTypeElement.FullName, originalTypeElement);
					return;
				}
				if (blockIsOriginalAncestor) {
					baseClassTargetSet = true;
					SetConsolidationDeclarationProperties(declaration, ConsolidatedDeclarationPosition.BaseClass, ConsolidatedDeclarationType.Method, originalTypeElement.FullName, originalTypeElement);
					return;
				}
				if (originalIsBlockAncestor) {
					baseClassTargetSet = true;
					SetConsolidationDeclarationProperties(declaration, ConsolidatedDeclarationPosition.BaseClass, ConsolidatedDeclarationType.Method, blockTypeElement.FullName, blockTypeElement);
					return;
				}
			}
		}

		/// <summary>
		/// Builds the declaration from the selected block and checks every block in the list, the
		/// selected one included; on failure it sets UnavailableReason and returns null.
		/// hasDependencies and hasStaticDependencies are overwritten on each iteration, so after
		/// the loop they hold the values computed for the last block.
		/// </summary>
		ConsolidationDeclaration CalculateConsolidationDeclarationProperties(ConsolidationResult consolidationResult, List<DuplicateCodeBlock> blocksList, DuplicateCodeBlock selectedBlock, out bool hasDependencies) {
			hasDependencies = false;
			if (blocksList == null || blocksList.Count == 0 || selectedBlock == null) {
				consolidationResult.UnavailableReason = ConsolidationUnavailableReason.DuplicateBelongsToLargerUnbreakableStructure;
				return null;
			}
			ConsolidationDeclaration declaration = new ConsolidationDeclaration();
			IElement selectedMethodElement = selectedBlock.OriginalBlockMethod;
			declaration.MethodName = selectedMethodElement.Name;
			// Starts as true; any block whose type already has a class as primary ancestor turns
			// it off, because C# allows only one base class.
			declaration.CanCreateNewBaseClass = true;
			IElementCollection commonBaseTypes = new IElementCollection();
			bool differentProjects = false;
			ProjectElement selectedMethodProject = GetProjectElement(selectedBlock);
			List<string> commonReferencedProjects = InitializeReferencedProjects(selectedBlock);
			ITypeElement originalTypeElement = GetOriginalParentType(selectedBlock);
			// The selected type's base type seeds AncestorName; the loop below keeps it only while
			// every block's type has the same base. Example: two types deriving from Control keep
			// it, and a third deriving from Form clears it to null, where it then stays.
			ITypeElement firstBlockBaseType = Helper.GetBaseType(originalTypeElement);
			InitializeAncestorProperties(declaration, firstBlockBaseType);
			bool blockTargetSet = false;
			bool baseClassTargetSet = false;
			bool hasStaticDependencies = false;
			bool hasDifferentGenericArguments = false;
			for (int i = 0; i < blocksList.Count; i++) {
				DuplicateCodeBlock currentBlock = blocksList[i];
				ITypeElement currentBlockTypeElement = GetOriginalParentType(currentBlock);
				if (HasClassPrimaryAncestor(currentBlockTypeElement))
					declaration.CanCreateNewBaseClass = false;
				ITypeElement currentBlockBaseType = Helper.GetBaseType(currentBlockTypeElement);
				if (currentBlockBaseType != null && declaration.AncestorName != null && declaration.AncestorName != Helper.GetGenericTypeFullName(currentBlockBaseType))
					declaration.AncestorName = null;
				ITypeReferenceExpression primaryAncestor = currentBlockTypeElement.PrimaryAncestor;
				// Records the ancestor of each block's type when that ancestor has a source file.
				if (primaryAncestor != null && primaryAncestor.FirstFile != null)
					consolidationResult.AddAncestorChange(currentBlockTypeElement.FullName, primaryAncestor);
				// Yields that cannot move with the block, or break/continue outside the loops
				// allowed, reject the whole group with the ShouldReturn reason.
				if (HasNotConsolidatedYieldStatements(currentBlock, declaration) || HasIncorrectFlowBreakConstructions(currentBlock.OriginalBlockMethod)) {
					consolidationResult.UnavailableReason = ConsolidationUnavailableReason.ShouldReturn;
					return null;
				}
				// The dependency scan also records dependencies and usings into CodeDifferences
				// and the declaration, so it runs for every block even though only the last result
				// survives the loop.
				hasDependencies = HasNonconsolidatedDependentMembers(consolidationResult.CodeDifferences, currentBlock, declaration, out var canConsolidateDependencies, out hasStaticDependencies);
				if (hasDependencies && !canConsolidateDependencies) {
					consolidationResult.UnavailableReason = ConsolidationUnavailableReason.DependentMembers;
					return null;
				}
				// The pairwise checks below compare only against other blocks. A whole-method
				// duplicate whose parent is a Method becomes the ExistingDeclaration candidate,
				// and the last such block wins.
				if (currentBlock != selectedBlock) {
					if (currentBlock.IsWholeMethodBlock && currentBlock.OriginalParent is Method method)
						declaration.ExistingDeclaration = method;
					ProjectElement currentMethodProject = GetProjectElement(currentBlock);
					if (selectedMethodProject != currentMethodProject)
						differentProjects = true;
					// Narrows the list to projects that every block's project also references.
					ConsolidateCommonReferencedProjects(commonReferencedProjects, currentBlock);
					IElementCollection commonAncestors = GetCommonBaseTypes(originalTypeElement, currentBlockTypeElement);
					commonBaseTypes.AddRange(commonAncestors);
					SetConsolidationDeclarationProperties(declaration, originalTypeElement, currentBlockTypeElement, ref blockTargetSet, ref baseClassTargetSet);
					// Namespace choice is skipped for BaseClass targets; once
					// ConsolidateNamespaceName returns true (the selected type has no namespace
					// and a wrapper namespace is created), later blocks are not examined for it.
					if (declaration.Position != ConsolidatedDeclarationPosition.BaseClass && !hasDifferentGenericArguments) {
						hasDifferentGenericArguments = ConsolidateNamespaceName(declaration, originalTypeElement, currentBlock);
					}
				}
			}
			// ProjectName is set here only when all blocks are in the selected block's project.
			if (!differentProjects)
				declaration.ProjectName = selectedMethodProject.Name;
			InitializeAvailablePositions(consolidationResult, declaration, commonReferencedProjects, commonBaseTypes, differentProjects, hasDependencies, hasStaticDependencies);
			// The selected method is converted without touching its calling side and installed as
			// the declaration with the visibility of the chosen position. Its parent is then set
			// to the selected block's grandparent so later resolution runs in that scope.
			InitializeConsolidatedDeclaration(declaration, ConvertOriginalBlockMethodAndNodes(declaration, selectedBlock, false));
			declaration.Declaration.SetParent(selectedBlock.OriginalParent.Parent as LanguageElement);
			// The flag is read later by FinalizeDeclarationConsolidation, which appends a
			// shouldReturn parameter to the declaration and every calling side.
			if (WillContainShouldReturn(selectedBlock, declaration.Declaration.GetMethod()))
				consolidationResult.AddShouldReturnParameter = true;
			return declaration;
		}

		/// <summary>
		/// The returned list is a new container, but it holds the caller's blocks, and each one is
		/// normalized in place with the same rule set so that the comparisons below see the same
		/// normalized forms.
		/// </summary>
		List<DuplicateCodeBlock> GetNormalizedBlocksList(IEnumerable<DuplicateCodeBlock> blockCollection, IEnumerable<INormalizationRule> rules) {
			var normalizer = new SourceTreeNormalizer();
			normalizer.SetRules(rules);

			var blocks = new List<DuplicateCodeBlock>(blockCollection);
			foreach (var block in blocks) {
				block.Normalize(normalizer);
			}

			return blocks;
		}

		/// <summary>
		/// Public entry point that uses the default rule set from
		/// ConsolidationNormalizationRulesProvider; selectedBlock is an index into the sequence.
		/// </summary>
		public ConsolidationResult Consolidate(IEnumerable<DuplicateCodeBlock> list, int selectedBlock) {
			var rulesProvider = new ConsolidationNormalizationRulesProvider();
			IEnumerable<INormalizationRule> rules = rulesProvider.Get();

			return Consolidate(list, selectedBlock, rules);
		}
		/// <summary>
		/// Runs the pipeline in a fixed order: normalize, choose the declaration target, match
		/// every block against the selected one, finalize the declaration, merge differences, then
		/// add and prune positions. blockIndex must be a valid index into the normalized list.
		/// </summary>
		internal ConsolidationResult Consolidate(IEnumerable<DuplicateCodeBlock> blockCollection, int blockIndex, IEnumerable<INormalizationRule> rules) {
			ConsolidationResult result = new ConsolidationResult();
			if (blockCollection == null) {
				result.UnavailableReason = ConsolidationUnavailableReason.DuplicateBelongsToLargerUnbreakableStructure;
				return result;
			}
			List<DuplicateCodeBlock> blocksList = GetNormalizedBlocksList(blockCollection, rules);
			DuplicateCodeBlock selectedBlock = blocksList[blockIndex];
			if (selectedBlock == null) {
				result.UnavailableReason = ConsolidationUnavailableReason.DuplicateBelongsToLargerUnbreakableStructure;
				return result;
			}
			// Must run before the declaration step, because CodeDifferences created here receives
			// the dependencies recorded by HasNonconsolidatedDependentMembers.
			InitializeResult(result, selectedBlock);
			ConsolidationDeclaration consolidatedDeclaration = CalculateConsolidationDeclarationProperties(result, blocksList, selectedBlock, out bool hasDependencies);
			if (consolidatedDeclaration == null) {
				result.CanApply = false;
				return result;
			}
			// Besides matching, this builds and stores a calling side for each block and folds
			// their argument directions into genericCallingSide.
			bool isMatch = MatchBlocks(result, blocksList, selectedBlock, consolidatedDeclaration, out ConsolidationCallingSide genericCallingSide);
			if (!isMatch) {
				result.CanApply = false;
				return result;
			}
			FinalizeDeclarationConsolidation(result, selectedBlock, consolidatedDeclaration, genericCallingSide);
			// A failure while merging differences is reported as PartialMatch.
			if (!ConsolidateBlockDifferences(blocksList, result)) {
				result.CanApply = false;
				result.UnavailableReason = ConsolidationUnavailableReason.PartialMatch;
				return result;
			}
			// The existing-method position is added only now, because its checks read the final
			// declaration's type parameters and parameters; VerifyAvailablePositions then removes
			// positions that would create bad project references.
			AddAdditionalAvailablePositions(result);
			VerifyAvailablePositions(result, hasDependencies);
			return result;
		}

		/// <summary>
		/// New type parameters are merged across all blocks before the difference expressions,
		/// since the expressions can refer to those parameters. A parameter object is introduced
		/// only when the option asks for it, and unused parameters are removed last, after every
		/// parameter source has been added.
		/// </summary>
		private bool ConsolidateBlockDifferences(List<DuplicateCodeBlock> blocksList, ConsolidationResult result) {
			if (!result.CodeDifferences.ConsolidateNewTypeParameters(blocksList))
				return false;
			if (!result.CodeDifferences.ConsolidateDifferenceExpressions())
				return false;
			if (Options.IntroduceParameterObjectForIntroducedParameters)
				result.IntroduceParameterObjectIfNeeded();

			result.RemoveUnusedParametersIfNeeded();
			return true;
		}

		/// <summary>
		/// genericCallingSide from MatchBlocks is merged once more with the selected block's
		/// calling side before directions are applied to the declaration. Out parameters are
		/// initialized after the directions are settled, so out-ness is final; the shouldReturn
		/// parameter is appended last and added to every calling side.
		/// </summary>
		private void FinalizeDeclarationConsolidation(ConsolidationResult result, DuplicateCodeBlock selectedBlock, ConsolidationDeclaration consolidatedDeclaration, ConsolidationCallingSide genericCallingSide) {
			result.Declaration = consolidatedDeclaration;
			ConsolidateArgumentDirections(ref genericCallingSide, result.GetCallingSideForBlock(selectedBlock));
			ConsolidateParameterDirections(result.Declaration, genericCallingSide);
			InitializeOutParametersIfRequired(result.Declaration);
			result.Declaration.HasStaticCallingSide = HasStaticCallingSide(result.CallingSides);
			if (result.AddShouldReturnParameter) {
				Param shouldReturnVariable = result.Declaration.AddShouldReturnParameter();
				result.AddShouldReturnToCallingSides(shouldReturnVariable);
			}
		}

		/// <summary>
		/// For each block, the selected one included, a matcher records differences into the shared
		/// CodeDifferences. A partial match or a delegate declaration that cannot be consolidated
		/// fails with PartialMatch. Each block is then converted, given a calling side, folded into
		/// genericCallingSide and reconciled by parameters. A static source makes the whole
		/// declaration static, and only blocks that pass every step are added to the solution.
		/// </summary>
		private bool MatchBlocks(ConsolidationResult result, List<DuplicateCodeBlock> blocksList, DuplicateCodeBlock selectedBlock, ConsolidationDeclaration consolidatedDeclaration, out ConsolidationCallingSide genericCallingSide) {
			genericCallingSide = null;
			IElement selectedNormalized;
			for (int i = 0; i < blocksList.Count; i++) {

				DuplicateCodeBlock currentBlock = blocksList[i];
				IElement currentNormalized;
				selectedNormalized = selectedBlock.NormalizedBlockMethod;
				currentNormalized = currentBlock.NormalizedBlockMethod;

				DuplicateCodeBlockMatchingWithResolving matcher = new DuplicateCodeBlockMatchingWithResolving(result.CodeDifferences, selectedBlock, currentBlock);
				DuplicateCodeBlockMatchingResult matchingResult = matcher.Match(selectedNormalized.CodeChildren, currentNormalized.CodeChildren);
				if (!matchingResult.FullMatch) {
					result.UnavailableReason = ConsolidationUnavailableReason.PartialMatch;
					return false;
				}
				if (result.CodeDifferences.IsUnavailableConsolidationDelegateDeclarations()) {
					result.UnavailableReason = ConsolidationUnavailableReason.PartialMatch;
					return false;
				}
				// With changeCallingSide set, declarations moved out for out parameters are
				// prepended to this block's calling side.
				Method currentBlockMethodClone = ConvertOriginalBlockMethodAndNodes(consolidatedDeclaration, currentBlock, true);
				ISourceFile currentBlockMethodFile = currentBlock.OriginalBlockMethod.FirstFile;
				string fileName = currentBlockMethodFile.Name;
				// Requires the block's original parent to implement IMemberElement; the cast
				// throws otherwise.
				bool isStaticSource = ((IMemberElement)currentBlock.OriginalParent).IsStatic;
				ConsolidationCallingSide currentCallingSide = GetCallingSide(selectedBlock, currentBlock, currentBlockMethodClone, fileName, consolidatedDeclaration, isStaticSource);
				ConsolidateArgumentDirections(ref genericCallingSide, currentCallingSide);
				result.CallingSides.Add(currentCallingSide);
				if (!ConsolidateParameters(result, currentBlock, selectedBlock, currentBlockMethodClone, consolidatedDeclaration)) {
					result.UnavailableReason = ConsolidationUnavailableReason.ParametersConsolidationFailed;
					return false;
				}
				result.AddSourceProject(currentBlockMethodFile.Project);
				if (isStaticSource)
					consolidatedDeclaration.MakeMethodStatic();
				result.Solution.AddBlock(currentBlock);
			}
			return true;
		}

		/// <summary>
		/// CanApply starts as true; every later step can only turn it off.
		/// </summary>
		void InitializeResult(ConsolidationResult result, DuplicateCodeBlock selectedBlock) {
			result.OriginalBlockMethod = selectedBlock.OriginalBlockMethod;
			result.CreateCodeDifferences(selectedBlock, Options);
			result.CanApply = true;
		}

		/// <summary>
		/// When the parent is not itself a type (the XAML case noted below), the type containing it
		/// is used.
		/// </summary>
		ITypeElement GetOriginalParentType(DuplicateCodeBlock currentBlock) {
			if (!(currentBlock.OriginalParent is ITypeElement))//e.g. XAML
				return currentBlock.OriginalParent.ParentType;
			else
				return currentBlock.OriginalParent as ITypeElement;
		}

		/// <summary>
		/// Builds the replacement code for one block: a call to the shared method. When both
		/// normalized methods have the same parameter count, a new call is built with each argument
		/// placed at the index of the selected block's matching original parameter, using the
		/// current block's own parameter name and keeping ref or out; for example, if selected
		/// normalized parameter 0 maps to original parameter 1, the current block's parameter goes
		/// to argument slot 1. Otherwise the old reference is reused. A void target becomes a call
		/// statement, and a non-expression result is wrapped in a Return.
		/// </summary>
		LanguageElement GetCallingSideElement(DuplicateCodeBlock selectedBlock, DuplicateCodeBlock currentBlock, Method originalBlockMethod, ConsolidationDeclaration declaration, string declarationName) {
			if (currentBlock == null)
				return null;
			IMethodElement selectedMethodElement = selectedBlock.NormalizedBlockMethod as IMethodElement;
			IMethodElement currentMethodElement = currentBlock.NormalizedBlockMethod as IMethodElement;
			Method selectedBlockMethod = selectedBlock.OriginalBlockMethod as Method;
			LanguageElement callingMethodElement = currentBlock.CallingSide;
			// The calling side is either itself the call expression or a statement holding an
			// element reference that gets replaced below.
			LanguageElement oldElementReference = callingMethodElement as MethodCallExpression ?? callingMethodElement.FindChildByElementType(LanguageElementType.ElementReferenceExpression);
			if (oldElementReference == null)
				return null;
			LanguageElement newElementReference;
			if (currentMethodElement.Parameters.Count == selectedMethodElement.Parameters.Count) {
				MethodReferenceExpression newMethodReference = new MethodReferenceExpression(originalBlockMethod.Name);
				newElementReference = new MethodCallExpression(newMethodReference);
				Expression[] arguments = new Expression[originalBlockMethod.Parameters.Count];
				for (int i = 0; i < currentMethodElement.Parameters.Count; i++) {
					IParameterElement currentReferenceParameter = currentMethodElement.Parameters[i];
					IParameterElement currentOriginalParameter = currentBlock.GetOriginalElement(currentReferenceParameter) as IParameterElement;
					IParameterElement selectedReferenceParameter = selectedMethodElement.Parameters[i];
					IParameterElement selectedOriginalParameter = selectedBlock.GetOriginalElement(selectedReferenceParameter) as IParameterElement;
					int index = selectedBlockMethod.Parameters.IndexOf(selectedOriginalParameter);
					if (index >= 0) {
						Expression newArgumentReference = new ElementReferenceExpression(currentOriginalParameter.Name);
						if (currentOriginalParameter.Direction != ArgumentDirection.Normal)
							newArgumentReference = new ArgumentDirectionExpression(currentOriginalParameter.Direction, newArgumentReference);
						arguments[index] = newArgumentReference;
					}
				}
				foreach (Expression element in arguments) {
					((MethodCallExpression)newElementReference).AddArgument(element);
				}
			}
			else
				newElementReference = oldElementReference;
			LanguageElement clone = currentBlock.ChangeCallingSideRelativeToBlock(currentBlock, newElementReference);
			// The clone must support a qualifier, because the declaration name is set as its
			// qualifier.
			IHasQualifier qualifierHolder = clone as IHasQualifier;
			qualifierHolder.Qualifier = new MethodReferenceExpression(declarationName);
			if (Helper.IsVoidMethod(originalBlockMethod)) {
				clone.Name = declarationName;
				clone = MethodCall.FromMethodCallExpression(clone as MethodCallExpression);
			}
			else if (!declaration.IsExpression)
				clone = new Return(clone as Expression);
			// A bare call expression is replaced as a whole; otherwise the old reference is
			// swapped inside the containing statement, which is what gets returned.
			if (callingMethodElement is MethodCallExpression)
				callingMethodElement = clone;
			else
				LanguageElement.ReplaceChildElement(oldElementReference, clone);
			return callingMethodElement;
		}

		/// <summary>
		/// Assembles everything needed to rewrite one block: its original range and file, the
		/// replacement element, the qualifier computed from the block's namespace, the declarations
		/// that must stay in place, the static flag, and the parent type and method. Returns null
		/// when no replacement element can be built.
		/// </summary>
		ConsolidationCallingSide GetCallingSide(DuplicateCodeBlock selectedBlock, DuplicateCodeBlock currentBlock, Method originalBlockMethod, string fileName, ConsolidationDeclaration declaration, bool isStaticSource) {
			if (currentBlock == null)
				return null;
			string sourceNamespaceName = GetNamespaceFullName(currentBlock);
			// The cleaned name is used both for the call and for its qualifier, so the two agree.
			string adjustedDeclarationName = Helper.CleanUpNameFromSelection(declaration.MethodName);
			LanguageElement clone = GetCallingSideElement(selectedBlock, currentBlock, originalBlockMethod, declaration, adjustedDeclarationName);
			if (clone == null)
				return null;
			ConsolidationCallingSide result = new ConsolidationCallingSide(currentBlock.OriginalRange, fileName, clone);
			MethodReferenceExpression callingSideExpression = declaration.GetCallingSideFullQualifier(sourceNamespaceName, adjustedDeclarationName);
			result.DuplicateBlock = currentBlock;
			result.SourceNamespaceName = sourceNamespaceName;
			result.SetReferenceQualifier(callingSideExpression);
			result.HeaderElements.AddRange(ExtractReferencedDeclarations(currentBlock, clone));
			result.IsStaticSource = isStaticSource;
			result.ParentType = GetOriginalParentType(currentBlock);
			result.ParentMethod = currentBlock.OriginalParent as IMethodElement;
			return result;
		}

		/// <summary>
		/// True when the call in the calling side passes an argument whose name equals the
		/// variable's name; the match is by name only.
		/// </summary>
		bool IsPassedAsAParameter(LanguageElement callingSideReference, LanguageElement varDeclaration) {
			if (callingSideReference == null || varDeclaration == null)
				return false;
			MethodReferenceExpression methodReference = Helper.GetReferenceExpression(callingSideReference);
			if (methodReference == null)
				return false;
			ExpressionCollection arguments = Helper.GetArguments(methodReference);
			if (arguments == null)
				return false;
			foreach (Expression argument in arguments) {
				if (Helper.GetArgumentName(argument) == varDeclaration.Name)
					return true;
			}
			return false;
		}

		/// <summary>
		/// A declaration counts as referenced outside when any of its references in the parent lies
		/// outside the block range, unless the variable is passed as an argument in the calling
		/// side. That argument test does not depend on the reference, so it gives the same answer
		/// on each pass.
		/// </summary>
		bool IsReferencedOutside(LanguageElement varDeclaration, LanguageElement originalParent, SourceRange blockOriginalRange, LanguageElement callingSideReference) {
			if (varDeclaration == null || originalParent == null)
				return false;
			IElementCollection references = varDeclaration.FindAllReferences(originalParent);
			if (references == null || references.Count == 0)
				return false;
			foreach (IElement reference in references) {
				if (!blockOriginalRange.Contains(reference.FirstNameRange) && !IsPassedAsAParameter(callingSideReference, varDeclaration))
					return true;
			}
			return false;
		}

		/// <summary>
		/// Collects enum, type and variable declarations inside the block range that are still
		/// referenced outside it, e.g. "int total = 0;" inside the block with total read after it.
		/// Clones go into the calling side's header so those names stay declared once the block is
		/// replaced by a call.
		/// </summary>
		LanguageElementCollection ExtractReferencedDeclarations(DuplicateCodeBlock block, LanguageElement callingSideReference) {
			LanguageElementCollection result = new LanguageElementCollection();
			if (block == null)
				return result;
			LanguageElement blockOriginalParent = block.OriginalParent as LanguageElement;
			if (blockOriginalParent == null)
				return result;
			LanguageElementType[] filter = new LanguageElementType[3] { LanguageElementType.EnumDeclaration, LanguageElementType.TypeDeclaration, LanguageElementType.VariableDeclarator};
			ElementEnumerable enumeratable = new ElementEnumerable(blockOriginalParent, filter, true);
			foreach (LanguageElement element in enumeratable) {
				SourceRange blockOriginalRange = block.OriginalRange;
				if (blockOriginalRange.Contains(element.Range) && IsReferencedOutside(element, blockOriginalParent, blockOriginalRange, callingSideReference))
					result.Add(element.Clone() as LanguageElement);
			}
			return result;
		}

		/// <summary>
		/// Intersection by full name of the two types' resolved base types, kept in the first
		/// type's order. Null input or an unresolved base list gives an empty collection.
		/// </summary>
		IElementCollection GetCommonBaseTypes(ITypeElement firstType, ITypeElement secondType) {
			IElementCollection result = new IElementCollection();
			if (firstType == null || secondType == null)
				return result;
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			ITypeElement[] firstTypeBaseTypes = resolver.ResolveAllBaseTypes(firstType);
			ITypeElement[] secondTypeBaseTypes = resolver.ResolveAllBaseTypes(secondType);
			if (firstTypeBaseTypes == null || secondTypeBaseTypes == null)
				return result;
			foreach (ITypeElement element in firstTypeBaseTypes) {
				if (element != null && CollectionContainsType(secondTypeBaseTypes, element.FullName))
					result.Add(element);
			}
			return result;
		}

		/// <summary>
		/// Rewrites the parameter's type to the common type's name as it would be written in a new
		/// file, adding the required namespace to the declaration's usings once. Returns false when
		/// either input is null or no name can be produced.
		/// </summary>
		bool ReplaceParameterType(ConsolidationDeclaration declaration, Param paramToReplace, IElement commonBaseType) {
			if (paramToReplace == null || commonBaseType == null)
				return false;
			string usingNamespaceName;
			TypeReferenceExpression typeReference = null;
			string typeName = Helper.StripNamespaceInsideNewFile(commonBaseType, out usingNamespaceName, out typeReference);
			if (string.IsNullOrEmpty(typeName))
				return false;
			if (!string.IsNullOrEmpty(usingNamespaceName) && declaration != null && !declaration.UsingsList.Contains(usingNamespaceName))
				declaration.UsingsList.Add(usingNamespaceName);
			TypeReferenceExpression newParamTypeReference = new TypeReferenceExpression(typeName);
			newParamTypeReference.SetParent(paramToReplace);
			paramToReplace.MemberTypeReference = newParamTypeReference;
			return true;
		}

		/// <summary>
		/// Sets visibility from the target: protected in a base class so derived callers can reach
		/// it, private in the current class, and public static in a helper or existing class so it
		/// can be called without an instance. Other positions keep the method's visibility. It then
		/// records the file name and either promotes the method to a class or stores it as the
		/// declaration. Elements that are not AccessSpecifiedElement are ignored.
		/// </summary>
		void InitializeConsolidatedDeclaration(ConsolidationDeclaration consolidatedDeclaration, IElement originalBlockMethod) {
			AccessSpecifiedElement accessSpecified = originalBlockMethod as AccessSpecifiedElement;
			if (accessSpecified == null)
				return;
			switch (consolidatedDeclaration.Position) {
				case ConsolidatedDeclarationPosition.BaseClass:
					accessSpecified.Visibility = MemberVisibility.Protected;
					break;
				case ConsolidatedDeclarationPosition.CurrentClass:
					accessSpecified.Visibility = MemberVisibility.Private;
					break;
				case ConsolidatedDeclarationPosition.NewHelperClass:
				case ConsolidatedDeclarationPosition.ExistingClass:
					accessSpecified.Visibility = MemberVisibility.Public;
					accessSpecified.IsStatic = true;
					break;
			}
			consolidatedDeclaration.FileName = accessSpecified.FileNode.Name;
			if (consolidatedDeclaration.Type == ConsolidatedDeclarationType.Class)
				consolidatedDeclaration.PromoteToClass(ref accessSpecified);
			else
				consolidatedDeclaration.Declaration = accessSpecified;
		}

		/// <summary>
		/// After the types are reconciled, a block whose method has more parameters than the
		/// current declaration replaces the declaration and becomes the DeclarationBlock, so the
		/// declaration ends up with the most parameters seen so far.
		/// </summary>
		bool ConsolidateParameters(ConsolidationResult result, DuplicateCodeBlock currentBlock, DuplicateCodeBlock selectedBlock, Method originalMethodElement, ConsolidationDeclaration consolidatedDeclaration) {
			if (originalMethodElement == null)
				return false;
			if (!ConsolidateParameterTypes(result.CodeDifferences, currentBlock, selectedBlock, consolidatedDeclaration, originalMethodElement))
				return false;
			int createdDeclarationParamsCount = consolidatedDeclaration.MethodParameters.Count;
			int curentParamsCount = originalMethodElement.ParameterCount;
			if (curentParamsCount > createdDeclarationParamsCount) {
				InitializeConsolidatedDeclaration(consolidatedDeclaration, originalMethodElement);
				result.CodeDifferences.DeclarationBlock = currentBlock;
			}
			return true;
		}

		/// <summary>
		/// For a new helper class the insertion point is the start of the target type, so the new
		/// class is placed just before it; otherwise it is the start of the type's first member
		/// node. An empty point is returned when the target is not a source TypeDeclaration or has
		/// no member nodes.
		/// </summary>
		SourcePoint GetDeclarationInsertionPoint(ITypeElement targetTypeElement, ConsolidatedDeclarationPosition declarationPosition) {
			TypeDeclaration typeDeclaration = targetTypeElement.ToLanguageElement() as TypeDeclaration;
			if (typeDeclaration == null)
				return SourcePoint.Empty;
			if (declarationPosition == ConsolidatedDeclarationPosition.NewHelperClass)
				return typeDeclaration.GetFullBlockRange().Start;
			for (int i = 0; i < typeDeclaration.NodeCount; i++) {
				LanguageElement member = typeDeclaration.Nodes[i] as LanguageElement;
				if (member != null)
					return member.GetFullBlockRange().Start;
			}
			return SourcePoint.Empty;
		}

		/// <summary>
		/// The first calling side is cloned as the seed; each later one is merged into it, so
		/// genericCallingSide accumulates argument directions across all blocks.
		/// </summary>
		void ConsolidateArgumentDirections(ref ConsolidationCallingSide genericCallingSide, ConsolidationCallingSide callingSide) {
			if (genericCallingSide == null)
				genericCallingSide = callingSide.Clone();
			else
				genericCallingSide = callingSide.Consolidate(genericCallingSide);
		}

		/// <summary>
		/// Empty string when there is no method or it sits outside any namespace.
		/// </summary>
		string GetNamespaceFullName(DuplicateCodeBlock block) {
			IElement methodElement = block.OriginalBlockMethod;
			if (methodElement == null)
				return string.Empty;
			INamespaceElement namespaceElement = methodElement.ParentNamespace;
			if (namespaceElement == null)
				return string.Empty;
			return namespaceElement.FullName;
		}

		/// <summary>
		/// Climbs nested Namespace parents to the outermost one and returns its start, so a new
		/// wrapping namespace is inserted before the whole top-level namespace block. Empty point
		/// when the namespace has no source element.
		/// </summary>
		SourcePoint GetNamespaceInsertionPoint(INamespaceElement nsp) {
			LanguageElement nspls = nsp.ToLanguageElement();
			if (nspls != null) {
				while (nspls.Parent is Namespace)
					nspls = nspls.Parent;
				return nspls.GetFullBlockRange().Start;
			}
			return SourcePoint.Empty;

		}

		/// <summary>
		/// Compares by the file path of the reference's source project; references with no source
		/// project are not counted.
		/// </summary>
		bool HasReferencedProject(ProjectElement project, string commonReferencedProject) {
			if (project == null || project.AssemblyReferences == null)
				return false;
			foreach (AssemblyReference reference in project.AssemblyReferences) {
				ProjectElement sourceProject = reference.SourceProject;
				if (sourceProject != null && sourceProject.FilePath == commonReferencedProject)
					return true;
			}
			return false;
		}

		/// <summary>
		/// Iterates backwards so RemoveAt does not skip the next entry; a block without a project
		/// leaves the list unchanged.
		/// </summary>
		void ConsolidateCommonReferencedProjects(List<string> commonReferencedProjects, DuplicateCodeBlock block) {
			ProjectElement thisProject = GetProjectElement(block);
			if (thisProject == null)
				return;
			for (int i = commonReferencedProjects.Count - 1; i >= 0; i--) {
				if (!HasReferencedProject(thisProject, commonReferencedProjects[i]))
					commonReferencedProjects.RemoveAt(i);
			}
		}

		ProjectElement GetProjectElement(DuplicateCodeBlock block) {
			IElement originalMethod = block.OriginalBlockMethod;
			if (originalMethod == null)
				return null;
			return originalMethod.Project as ProjectElement;
		}

		/// <summary>
		/// The first entry is the block's own project path, so that project counts as a shared
		/// candidate too; then each referenced source project's path is added once.
		/// </summary>
		List<string> InitializeReferencedProjects(DuplicateCodeBlock firstBlock) {
			List<string> result = new List<string>();
			ProjectElement firstBlockProject = GetProjectElement(firstBlock);
			if (firstBlockProject == null)
				return result;
			result.Add(firstBlockProject.FilePath);
			NodeList references = firstBlockProject.AssemblyReferences;
			foreach (AssemblyReference reference in references) {
				ProjectElement referenceProject = reference.SourceProject;
				if (referenceProject != null) {
					string referenceProjectName = referenceProject.FilePath;
					if (!result.Contains(referenceProjectName))
						result.Add(referenceProjectName);
				}
			}
			return result;
		}

		/// <summary>
		/// Fills AvailablePositions for the chosen target. With static dependencies a CurrentClass
		/// target gets only the base-class options. A NewHelperClass target first gets the
		/// common-base and new-ancestor options; with dependencies nothing more is added, and an
		/// empty list marks the result unavailable. Without dependencies it adds the current
		/// project (when all blocks share one), a new project and each commonly referenced project.
		/// ExistingClass adds nothing here.
		/// </summary>
		void InitializeAvailablePositions(ConsolidationResult consolidationResult, ConsolidationDeclaration resultDeclaration, List<string> commonReferencedProjects, IElementCollection commonAncestors,
			bool blockProjectsAreDifferent, bool hasDependencies, bool hasStaticDependencies) {
			string validTypeName = Helper.GetValidNewTargetTypeName(resultDeclaration.TypeName);
			string projectName = resultDeclaration.ProjectName;
			string ancestorName = resultDeclaration.AncestorName;
			string validTypeNameNoMultiLink = Helper.RemoveMultiLink(validTypeName);
			// The helper name is the unlinked type name plus "Helper", then multi-linked.
			string validTypeNameMultiLink = Helper.MultiLink(validTypeNameNoMultiLink + STR_Helper);
			ConsolidatedDeclarationPosition position = resultDeclaration.Position;
			if (hasStaticDependencies && position == ConsolidatedDeclarationPosition.CurrentClass) {
				AddBaseClassPositions(consolidationResult, resultDeclaration, commonAncestors, validTypeNameNoMultiLink,
					validTypeNameMultiLink, blockProjectsAreDifferent, hasDependencies, hasStaticDependencies);
				return;
			}
			switch (position) {
				case ConsolidatedDeclarationPosition.CurrentClass:
					consolidationResult.AvailablePositions.Add(new ConsolidationPosition(position, ConsolidatedDeclarationProjectPosition.CurrentProject, validTypeName, projectName));
					AddBaseClassPositions(consolidationResult, resultDeclaration, commonAncestors, validTypeNameNoMultiLink,
						validTypeNameMultiLink, blockProjectsAreDifferent, hasDependencies, hasStaticDependencies);
					break;
				case ConsolidatedDeclarationPosition.BaseClass:
					AddBaseClassPositions(consolidationResult, resultDeclaration, commonAncestors, validTypeNameNoMultiLink,
						validTypeNameMultiLink, blockProjectsAreDifferent, hasDependencies, hasStaticDependencies);
					break;
				case ConsolidatedDeclarationPosition.NewHelperClass:
					AddCommonBaseTypesPositions(consolidationResult, resultDeclaration, commonAncestors, validTypeNameNoMultiLink);
					AddNewAncestorPositions(consolidationResult, resultDeclaration, ancestorName,
							validTypeNameNoMultiLink, projectName, blockProjectsAreDifferent);
					if (hasDependencies) {
						if (consolidationResult.AvailablePositions.Count == 0) {
							consolidationResult.UnavailableReason = ConsolidationUnavailableReason.DependentMembers;
							consolidationResult.CanApply = false;
						}
						break;
					}
					if (!blockProjectsAreDifferent)
						consolidationResult.AvailablePositions.Add(new ConsolidationPosition(position, ConsolidatedDeclarationProjectPosition.CurrentProject, validTypeNameMultiLink, projectName));
					consolidationResult.AvailablePositions.Add(new ConsolidationPosition(position, ConsolidatedDeclarationProjectPosition.NewProject, validTypeNameMultiLink, STR_NewProject));
					foreach (string project in commonReferencedProjects) {
						ConsolidationPosition pos = new ConsolidationPosition(position, ConsolidatedDeclarationProjectPosition.ReferencedProject, validTypeNameMultiLink, GetSimpleProjectName(project));
						pos.ProjectPath = project;
						consolidationResult.AvailablePositions.Add(pos);
					}
					break;
				case ConsolidatedDeclarationPosition.ExistingClass:
					break;
			}
		}

		/// <summary>
		/// Returns true when putting the declaration in the project at targetProjectPath would
		/// create a reference cycle. For each source project in result.Structure: a cycle exists if
		/// the target already references the source, directly or transitively; and if the source
		/// references the target directly, any project the declaration needs that directly
		/// references the target also closes a cycle. An empty path returns false, and unknown
		/// source names are skipped.
		/// </summary>
		public static bool WillIntroduceCircularReference(string targetProjectPath, ConsolidationResult result) {
			if (string.IsNullOrEmpty(targetProjectPath))
				return false;
			ProjectElement targetProject = GetProjectElementByPath(targetProjectPath);
			ConsolidationDeclaration declaration = result.Declaration;
			NameValueCollection sourceProjectReferences;
			Dictionary<string, NameValueCollection> resolvedReferences = result.Structure;
			if (resolvedReferences != null) {
				foreach (KeyValuePair<string, NameValueCollection> item in resolvedReferences) {
					string sourceProject = item.Key;
					ProjectElement source = GetProjectElementByName(sourceProject);
					if (source == null)
						continue;
					if (ProjectContainsReference(targetProject, source, true))
						return true;
					if (ProjectContainsReference(source, targetProject, false)) {
						foreach (string targetName in declaration.ProjectReferences) {
							ProjectElement projectTarget = GetProjectElementByName(targetName);
							if (ProjectContainsReference(projectTarget, targetProject, false))
								return true;
						}
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Starts a reference search with an empty visited set.
		/// </summary>
		static bool ProjectContainsReference(ProjectElement originalProject, ProjectElement referenceProject, bool recursive) {
			return ProjectContainsReference(originalProject, referenceProject, new Hashtable(), recursive);
		}

		/// <summary>
		/// Depth-first search over project references, matching each reference's
		/// SourceProjectFullName against the target's FilePath. The cache records visited projects,
		/// so loops in the reference graph cannot recurse forever; when recursive is false only
		/// direct references are checked.
		/// </summary>
		static bool ProjectContainsReference(ProjectElement originalProject, ProjectElement referenceProject, Hashtable cache, bool recursive) {
			if (originalProject == null || referenceProject == null)
				return false;
			if (cache != null)
				cache.Add(originalProject, originalProject);
			foreach (AssemblyReference reference in originalProject.AssemblyReferences) {
				if (reference.SourceProjectFullName == referenceProject.FilePath)
					return true;
				if (recursive) {
					ProjectElement nextReferenceProject = reference.SourceProject;
					if (nextReferenceProject != null && !cache.ContainsKey(nextReferenceProject) && ProjectContainsReference(nextReferenceProject, referenceProject, cache, recursive))
						return true;
				}
			}
			return false;
		}

		/// <summary>
		/// Linear scan of the active solution's projects by name; null when there is no solution or
		/// no match.
		/// </summary>
		static ProjectElement GetProjectElementByName(string projectName) {
			var projects = GetProjectElementsNodesList();
			if (projects == null)
				return null;
			foreach (var project in projects) {
				var pj = project as ProjectElement;
				if (pj != null && pj.Name == projectName) {
					return pj;
				}
			}
			return null;
		}

		/// <summary>
		/// Same scan as GetProjectElementByName, matched by file path instead of name.
		/// </summary>
		static ProjectElement GetProjectElementByPath(string projectPath) {
			var projects = GetProjectElementsNodesList();
			if (projects == null)
				return null;
			foreach (var project in projects) {
				var pj = project as ProjectElement;
				if (pj != null && pj.FilePath == projectPath) {
					return pj;
				}
			}
			return null;
		}

		static NodeList GetProjectElementsNodesList() {
			SolutionElement solution = ParserServices.SourceModelService.ActiveSolution;
			if (solution == null)
				return null;
			NodeList projects = solution.ProjectElements;
			if (projects == null)
				return null;
			return projects;
		}

		/// <summary>
		/// Positions offered when the declaration goes into a base class or the current class.
		/// Common base types come first, then new-ancestor options unless there are static
		/// dependencies. With dependencies nothing more is added; otherwise a helper class in the
		/// current project (only when all blocks share one) and a helper class in a new project
		/// named after the project plus "Extracted", e.g. "App" gives "AppExtracted".
		/// </summary>
		static void AddBaseClassPositions(ConsolidationResult consolidationResult, ConsolidationDeclaration resultDeclaration, IElementCollection commonAncestors, string validTypeNameNoMultiLink, string typeNameExtractedMultiLink,
				bool blockProjectsAreDifferent, bool hasDependencies, bool hasStaticDependencies) {
			ConsolidatedDeclarationPosition position = resultDeclaration.Position;
			string projectName = resultDeclaration.ProjectName;
			string ancestorName = resultDeclaration.AncestorName;
			AddCommonBaseTypesPositions(consolidationResult, resultDeclaration, commonAncestors, validTypeNameNoMultiLink);
			if (!hasStaticDependencies)
				AddNewAncestorPositions(consolidationResult, resultDeclaration, ancestorName, validTypeNameNoMultiLink,
					projectName, blockProjectsAreDifferent);
			if (hasDependencies)
				return;
			if (!blockProjectsAreDifferent)
				consolidationResult.AvailablePositions.Add(new ConsolidationPosition(ConsolidatedDeclarationPosition.NewHelperClass, ConsolidatedDeclarationProjectPosition.CurrentProject, typeNameExtractedMultiLink, projectName));
			consolidationResult.AvailablePositions.Add(new ConsolidationPosition(ConsolidatedDeclarationPosition.NewHelperClass, ConsolidatedDeclarationProjectPosition.NewProject, typeNameExtractedMultiLink, projectName + STR_Extracted));
		}

		/// <summary>
		/// With a shared ancestor, a new ancestor class (type "Foo" gives multi-linked "FooBase")
		/// is offered in the current project when all blocks share one, and in a new project when
		/// IsAncestorInsideAssembly is set; an empty project name becomes "NewProject" in this
		/// branch only. Without a shared ancestor it is offered only when a new base class is
		/// allowed, and AncestorName is overwritten with the new name.
		/// </summary>
		static void AddNewAncestorPositions(ConsolidationResult consolidationResult, ConsolidationDeclaration resultDeclaration,
			string commonAncestorFullName, string typeName, string projectName, bool blockProjectsAreDifferent) {
			string ancestorName = typeName + STR_Base;
			string multiLinkedAncestorName = Helper.MultiLink(ancestorName);
			if (!string.IsNullOrEmpty(commonAncestorFullName)) {
				if (string.IsNullOrEmpty(projectName))
					projectName = STR_NewProject;
				if (!blockProjectsAreDifferent)
					consolidationResult.AvailablePositions.Add(new ConsolidationPosition(ConsolidatedDeclarationPosition.NewAncestorClass, ConsolidatedDeclarationProjectPosition.CurrentProject, multiLinkedAncestorName, projectName));
				if (resultDeclaration.IsAncestorInsideAssembly)
					consolidationResult.AvailablePositions.Add(new ConsolidationPosition(ConsolidatedDeclarationPosition.NewAncestorClass, ConsolidatedDeclarationProjectPosition.NewProject, multiLinkedAncestorName, projectName));
			}
			else
				if (resultDeclaration.CanCreateNewBaseClass) {
				resultDeclaration.AncestorName = multiLinkedAncestorName;//for correct replace
				if (!blockProjectsAreDifferent)
					consolidationResult.AvailablePositions.Add(new ConsolidationPosition(ConsolidatedDeclarationPosition.NewAncestorClass, ConsolidatedDeclarationProjectPosition.CurrentProject, multiLinkedAncestorName, projectName));
			}
		}

		/// <summary>
		/// Adds at most one BaseClass position, because the loop breaks after the first match: the
		/// first common ancestor that is a source class (not in a referenced assembly, not an
		/// interface), whose short name differs from the target type name and which has a project.
		/// It also moves the declaration's NamespaceName to that ancestor's namespace.
		/// </summary>
		static void AddCommonBaseTypesPositions(ConsolidationResult consolidationResult, ConsolidationDeclaration resultDeclaration, IElementCollection commonAncestors, string validTypeNameNoMultiLunk) {
			List<string> baseTypeNamesList = new List<string>();
			if (commonAncestors != null && commonAncestors.Count > 0) {
				foreach (ITypeElement baseType in commonAncestors) {
					if (!baseType.InReferencedAssembly && !(baseType is IInterfaceElement)) {
						string baseTypeShortName = baseType.Name;
						if (baseTypeShortName != validTypeNameNoMultiLunk && !baseTypeNamesList.Contains(baseType.FullName)) {
							IProjectElement targetProject = baseType.Project;
							if (targetProject != null) {
								ConsolidationPosition pos = new ConsolidationPosition(ConsolidatedDeclarationPosition.BaseClass, ConsolidatedDeclarationProjectPosition.UnreferencedProject, baseType.FullName, targetProject.Name);
								pos.ProjectPath = targetProject.FilePath;
								INamespaceElement parentNs = baseType.ParentNamespace;
								if (parentNs != null)
									resultDeclaration.NamespaceName = parentNs.FullName;
								consolidationResult.AvailablePositions.Add(pos);
								baseTypeNamesList.Add(baseType.FullName);
								break;
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Keeps only the file name without its extension, so a path ending in "Lib.csproj" gives
		/// "Lib".
		/// </summary>
		string GetSimpleProjectName(string commonReferencedProject) {
			return Path.GetFileNameWithoutExtension(commonReferencedProject);
		}

		/// <summary>
		/// Counts return statements in the method, skipping those inside an anonymous expression
		/// nested in the method such as a lambda; the result is true as soon as at least one is
		/// counted. Example: a method whose only return sits in a lambda gives false.
		/// </summary>
		bool HasSeveralReturnStatements(IElement originalBlockMethod) {
			LanguageElement container = originalBlockMethod as LanguageElement;
			ElementEnumerable returnStatementEnumerable = new ElementEnumerable(container, LanguageElementType.Return, true);
			int count = 0;
			foreach (LanguageElement element in returnStatementEnumerable) {
				if (element != null) {
					LanguageElement anonymousExpression = element.GetParentAnonymousExpression();
					if (anonymousExpression == null || !anonymousExpression.IsParentedBy(container))
						count++;
				}
			}
			return count > 0;
		}

		/// <summary>
		/// Finds the statement that would run next in source order: the element's next sibling, or,
		/// climbing out of enclosing blocks, the next sibling of the nearest ancestor that has one.
		/// The climb stops with null at a method, property accessor or type boundary. Example: the
		/// last statement inside an if followed by "x++;" returns that "x++;".
		/// </summary>
		LanguageElement GetNextStatementToExecute(LanguageElement element) {
			if (element == null)
				return null;
			LanguageElement currentElement = element;
			LanguageElement nextStatement = currentElement.NextStandaloneCodeSibling();
			while (nextStatement == null) {
				LanguageElement blockParent = currentElement.Parent;
				if (blockParent == null || blockParent is Method || blockParent is PropertyAccessor || blockParent is TypeDeclaration)
					return null;
				nextStatement = blockParent.NextStandaloneCodeSibling();
				currentElement = blockParent;
			}
			return nextStatement;
		}

		/// <summary>
		/// True when any statement follows the last root node of the block inside its member; a
		/// range that covers no nodes gives false.
		/// </summary>
		bool HasCodeAfterSelection(DuplicateCodeBlock block) {
			LanguageElement container = block.OriginalParent as LanguageElement;
			SourceRange blockRange = block.OriginalRange;
			LanguageElement[] affectedNodes = SourceModelUtils.GetNodesAffectedByRange(container, blockRange);
			affectedNodes = SourceModelUtils.GetRootNodesInsideRange(affectedNodes, blockRange);
			int count = affectedNodes.Length;
			if (count == 0)
				return false;
			LanguageElement lastElement = affectedNodes[count - 1];
			LanguageElement next = GetNextStatementToExecute(lastElement);
			return next != null;
		}

		/// <summary>
		/// Any yield in the block sets HasYieldStatements, which later types the extracted method
		/// from the parent's type. The block is rejected when its yields are not all the yields of
		/// the containing member, e.g. two of three, or when code follows the block, since a
		/// yield-based iterator cannot be split across two methods.
		/// </summary>
		bool HasNotConsolidatedYieldStatements(DuplicateCodeBlock block, ConsolidationDeclaration declaration) {
			if (block == null)
				return false;
			IElementFilter filter = new ElementTypeFilter(LanguageElementType.Yield, LanguageElementType.YieldBreak);
			IEnumerable<IElement> yieldEnumerator = SourceModelUtils.GetElementEnumerator(block.OriginalBlockMethod, filter);
			List<IElement> firstYieldStatements = new List<IElement>(yieldEnumerator);
			if (firstYieldStatements.Count == 0)
				return false;
			declaration.HasYieldStatements = true;
			yieldEnumerator = SourceModelUtils.GetElementEnumerator(block.OriginalParent, filter);
			List<IElement> secondYieldStatements = new List<IElement>(yieldEnumerator);
			if (firstYieldStatements.Count != secondYieldStatements.Count)
				return true;
			if (HasCodeAfterSelection(block))
				return true;
			return false;
		}

		/// <summary>
		/// A shouldReturn flag is needed when the block contains a return, code follows the block,
		/// and flow analysis of the generated method does not show that it always breaks out.
		/// </summary>
		bool WillContainShouldReturn(DuplicateCodeBlock block, Method methodDeclaration) {
			IElement originalBlockMethod = block.OriginalBlockMethod;
			return HasSeveralReturnStatements(originalBlockMethod) && HasCodeAfterSelection(block) &&
				!FlowBreakAnalysisIsAlwaysBreaked(methodDeclaration);
		}

		/// <summary>
		/// A break counts as valid only inside a foreach, for, while or do loop and a continue only
		/// inside a foreach, for or while loop, as searched from within the block's method; any
		/// other break or continue, including a break in a switch with no such loop, makes the
		/// block unsupported.
		/// </summary>
		bool HasIncorrectFlowBreakConstructions(IElement originalBlockMethod) {
			IElementFilter filter = new ElementTypeFilter(LanguageElementType.Continue, LanguageElementType.Break);
			IEnumerable<IElement> enumerator = SourceModelUtils.GetElementEnumerator(originalBlockMethod, filter);
			if (enumerator == null)
				return false;
			foreach (IElement item in enumerator) {
				if (item == null)
					continue;
				if (item.ElementType == LanguageElementType.Break) {
					IElement forEachStatement = item.GetParent(LanguageElementType.Loop, new LanguageElementType[] { LanguageElementType.ForEach, LanguageElementType.For, LanguageElementType.While, LanguageElementType.Do });
					if (forEachStatement == null)
						return true;
				}
				if (item.ElementType == LanguageElementType.Continue) {
					IElement loopStatement = item.GetParent(LanguageElementType.Loop, new LanguageElementType[] { LanguageElementType.ForEach, LanguageElementType.For, LanguageElementType.While });
					if (loopStatement == null)
						return true;
				}
			}
			return false;
		}

		/// <summary>
		/// Null gives false; otherwise true only when flow analysis of the method body reports
		/// Breaked.
		/// </summary>
		bool FlowBreakAnalysisIsAlwaysBreaked(Method methodDeclaration) {
			if (methodDeclaration == null)
				return false;
			FlowBreakAnalysisResult breakAnalysisResult = FlowBreakAnalysis.Detect(methodDeclaration.Nodes);
			return breakAnalysisResult == FlowBreakAnalysisResult.Breaked;
		}

		/// <summary>
		/// Chooses the namespace for the new declaration from the selected type's namespace and the
		/// block's. It returns true only when the selected type has no namespace but the block has
		/// one; then a wrapper namespace with the "Extracted" suffix is placed before the selected
		/// type. When the block has no namespace, the selected namespace plus "Extracted" is
		/// wrapped before the outermost namespace. The DOT in the prefix tests keeps "A.Bx" from
		/// counting as inside "A.B". Example: selected "A.B" with block "A.B.C" gives "A.B",
		/// inserted near the selected type.
		/// </summary>
		bool ConsolidateNamespaceName(ConsolidationDeclaration resultDeclaration, ITypeElement originalTypeElement, DuplicateCodeBlock currentBlock) {
			INamespaceElement originalNamespace = originalTypeElement.ParentNamespace;
			ITypeElement blockTypeElement = currentBlock.OriginalParent.ParentType;
			INamespaceElement blockNamespace = currentBlock.OriginalBlockMethod.ParentNamespace;
			if (originalNamespace == null) {
				if (blockNamespace == null)
					return false;
				resultDeclaration.WrapNamespace = true;
				resultDeclaration.NamespaceName = NameCollision.ResolveNameConflicts(originalTypeElement, STR_Extracted);
				resultDeclaration.InsertionPoint = GetDeclarationInsertionPoint(originalTypeElement, ConsolidatedDeclarationPosition.NewHelperClass);
				return true;
			}
			string resultNamespaceFullName = originalNamespace.FullName;
			if (blockNamespace == null) {
				resultDeclaration.NamespaceName = resultNamespaceFullName + STR_Extracted;
				resultDeclaration.WrapNamespace = true;
				resultDeclaration.InsertionPoint = GetNamespaceInsertionPoint(originalNamespace);
			}
			else {
				string blockNamespaceFullName = blockNamespace.FullName;
				if (blockNamespaceFullName != resultNamespaceFullName) {
					if (blockNamespaceFullName.StartsWith(resultNamespaceFullName + DOT)) {
						resultDeclaration.NamespaceName = resultNamespaceFullName;
						resultDeclaration.InsertionPoint = GetDeclarationInsertionPoint(originalTypeElement, ConsolidatedDeclarationPosition.NewHelperClass);
					}
					else if (resultNamespaceFullName.StartsWith(blockNamespaceFullName + DOT)) {
						resultDeclaration.NamespaceName = blockNamespaceFullName;
						resultDeclaration.InsertionPoint = GetDeclarationInsertionPoint(blockTypeElement, ConsolidatedDeclarationPosition.NewHelperClass);
					}
					else if (blockNamespaceFullName != resultNamespaceFullName) {
						resultDeclaration.NamespaceName = resultNamespaceFullName + STR_Extracted;
						resultDeclaration.WrapNamespace = true;
						resultDeclaration.InsertionPoint = GetNamespaceInsertionPoint(originalNamespace);
					}
				}
				else
					resultDeclaration.NamespaceName = blockNamespaceFullName;
			}
			return false;
		}

		/// <summary>
		/// True only when the type's primary ancestor resolves to a class; a missing or unresolved
		/// ancestor gives false.
		/// </summary>
		bool HasClassPrimaryAncestor(ITypeElement typeElement) {
			if (typeElement == null)
				return false;
			ITypeReferenceExpression primaryAncestor = typeElement.PrimaryAncestor;
			if (primaryAncestor == null)
				return false;
			ITypeElement ancestorTypeElement = primaryAncestor.Resolve(ParserServices.SourceTreeResolver) as ITypeElement;
			if (ancestorTypeElement == null)
				return false;
			return (ancestorTypeElement is IClassElement);
		}

		/// <summary>
		/// Scans the members referenced by the block's method. A type nested in the block's own
		/// type, or any event, makes the block impossible to consolidate. Among members that are
		/// not fields: static ones only set hasStaticDependencies, public members reached through a
		/// parameter travel with the argument, the method itself is skipped and method stubs are
		/// ignored; the rest become dependencies. Fields add nothing here. Returns true when
		/// dependencies remain.
		/// </summary>
		bool HasNonconsolidatedDependentMembers(CodeDifferences codeDifferences, DuplicateCodeBlock block, ConsolidationDeclaration declaration, out bool canConsolidateDependencies, out bool hasStaticDependencies) {
			canConsolidateDependencies = true;
			hasStaticDependencies = false;
			IMemberElement selectedMember = block.OriginalBlockMethod as IMemberElement;
			if (selectedMember == null)
				return false;
			ITypeElement selectedMemberType = selectedMember.ParentType;
			if (selectedMemberType == null)
				return false;
			List<string> referencedTypes;
			IElementCollection notConsolidatedDependencies = new IElementCollection();
			IElementCollection dependencies = DependencyResolver.GetReferencedMembers(selectedMember, out referencedTypes, false);
			ScopeResolveResult resolveResult = DependencyResolver.ResolveScope(selectedMember);
			if (dependencies != null && dependencies.Count > 0) {
				foreach (IElement dependency in dependencies) {
					ITypeElement typeElement = dependency as ITypeElement;
					if (typeElement != null) {
						// Types outside the block's own type can be referenced from anywhere, so
						// only nested types stop consolidation.
						if (!typeElement.IsParentedBy(selectedMemberType))
							continue;
						canConsolidateDependencies = false;
						return true;
					}
					IEventElement eventElement = dependency as IEventElement;
					if (eventElement != null) {
						canConsolidateDependencies = false;
						return true;
					}
					IFieldElement fieldElement = dependency as IFieldElement;
					if (fieldElement == null) {
						IMemberElement memberElement = dependency as IMemberElement;
						if (memberElement != null && memberElement.IsStatic) {
							hasStaticDependencies = true;
							continue;
						}
						if (memberElement != null && memberElement.Visibility == MemberVisibility.Public && IsCalledFromParameter(resolveResult, memberElement))
							continue;
						if (Helper.MembersAreEqual(selectedMember, memberElement))
							continue;
						if (dependency.ElementType != LanguageElementType.MethodStub)
							notConsolidatedDependencies.Add(dependency);
					}
				}
			}
			// A dependency is recorded to move with the code when the option allows methods only
			// or it is a void method; its type parameters are added in every case.
			foreach (IMemberElement element in notConsolidatedDependencies) {
				if (Options.DependencyMembersConsolidation == DependencyMembersConsolidation.MethodOnly || Helper.IsVoidMethod(element as IMethodElement))
					codeDifferences.AddDependency(block, element);
				codeDifferences.AddTypeParametersFromMember(block, element);
			}
			// Usings and project references required by the resolved scope and by the remaining
			// dependencies are copied to the declaration so the moved code still compiles.
			ISourceFile currentFile = block.OriginalBlockMethod.FirstFile;
			declaration.AddResolvedUsings(currentFile, resolveResult);
			declaration.AddDependencyUsings(notConsolidatedDependencies);
			declaration.AddResolvedReferences(currentFile.Project, resolveResult, notConsolidatedDependencies);
			return notConsolidatedDependencies.Count > 0;
		}

		/// <summary>
		/// True only when every reference to the member has a source expression that maps to a
		/// parameter, e.g. "p.Run()" where p is a parameter. A reference without a source, such as
		/// a plain "Run()", or a member with no references gives false.
		/// </summary>
		static bool IsCalledFromParameter(ScopeResolveResult resolveResult, IElement referencedMember) {
			DeclarationReferencesMapping declarationsReferencesMapping = resolveResult.GetDeclarationReferencesMapping();
			ReferenceDeclarationMapping referenceDeclarationMapping = resolveResult.GetReferenceDeclarationMapping();
			if (declarationsReferencesMapping == null)
				return false;
			if (referenceDeclarationMapping == null)
				return false;
			IElementCollection memberReferences = declarationsReferencesMapping[referencedMember];
			if (memberReferences == null || memberReferences.Count == 0)
				return false;
			bool result = true;
			foreach (IElement memberReference in memberReferences) {
				IWithSource withSource = memberReference as IWithSource;
				if (withSource == null) {
					result = false;
					break;
				}
				IExpression source = withSource.Source;
				if (source == null) {
					result = false;
					break;
				}
				IParameterElement parameter = referenceDeclarationMapping[source] as IParameterElement;
				if (parameter == null) {
					result = false;
					break;
				}
			}
			return result;
		}

		void ConsolidateParameterDirections(ConsolidationDeclaration declaration, ConsolidationCallingSide genericCallingSide) {
			if (declaration == null || genericCallingSide == null)
				return;
			declaration.ConsolidateParameterDirections(genericCallingSide);
		}

		/// <summary>
		/// Names are compared case-insensitively when the current language is not case sensitive;
		/// only parameters marked out count.
		/// </summary>
		static bool HasOutParameterDeclaration(string name, LanguageElementCollection parameters) {
			if (string.IsNullOrEmpty(name) || parameters == null)
				return false;
			foreach (Param param in parameters) {
				if (string.Compare(name, param.Name, !ParserServices.LanguageService.IsCaseSensitive) == 0 && param.IsOutParam)
					return true;
			}
			return false;
		}

		/// <summary>
		/// Turns a local declaration with an initializer into a plain assignment, e.g. "int x = 5;"
		/// becomes "x = 5;". A variable with no initializer gives null, and the caller then drops
		/// that node.
		/// </summary>
		static LanguageElement ConvertVariableToAssignment(BaseVariable variable) {
			InitializedValue initializedVariable = variable as InitializedValue;
			if (initializedVariable == null)
				return null;
			return new Assignment() { Expression = initializedVariable.Expression.Clone() as Expression, LeftSide = new ElementReferenceExpression(initializedVariable.Name) };
		}

		/// <summary>
		/// Builds a bare declaration of the same name for a local whose value moves into an out
		/// parameter. The type comes from the explicit type reference, else from a "new T(...)"
		/// initializer's object type, else from resolving the initializer in the original method's
		/// context; e.g. "var list = new List&lt;int&gt;();" yields a declaration typed
		/// List&lt;int&gt;. When nothing resolves, the type reference stays null.
		/// </summary>
		static LanguageElement GetOutParamVariableDeclaration(LanguageElement originalMethod, BaseVariable var) {
			if (var == null)
				return null;
			Variable newVar = new Variable(var.MemberType, var.Name);
			TypeReferenceExpression typeReferenceExpression = var.MemberTypeReference;
			if (typeReferenceExpression != null) {
				typeReferenceExpression = var.MemberTypeReference.Clone() as TypeReferenceExpression;
			}
			else {
				InitializedValue initVar = var as InitializedValue;
				if (initVar != null && initVar.Expression != null) {
					Expression newExp = initVar.Expression.Clone() as Expression;
					ObjectCreationExpression objCreation = newExp as ObjectCreationExpression;
					if (objCreation != null)
						typeReferenceExpression = objCreation.ObjectType;
					else {
						if (originalMethod != null)
							newExp.SetParent(originalMethod);
						IElement exp = ParserServices.SourceTreeResolver.ResolveExpression(newExp);
						if (exp != null)
							typeReferenceExpression = SourceModelUtils.CreateTypeReferenceExpression(exp);
					}
				}
			}
			newVar.MemberTypeReference = typeReferenceExpression;
			return newVar;
		}

		/// <summary>
		/// Clones the block's method, parents the clone like the original so resolution works, and
		/// rebuilds its body. A single-expression body becomes a return and types the method from
		/// that expression; yield methods take the parent's type. Locals named like out parameters
		/// become assignments and their declarations are collected; with changeCallingSide, those
		/// declarations are placed before the block's calling side, e.g. "int r = Calc();" becomes
		/// "r = Calc();" while the calling side gains "int r;".
		/// </summary>
		Method ConvertOriginalBlockMethodAndNodes(ConsolidationDeclaration consolidatedDeclaration, DuplicateCodeBlock resultBlock, bool changeCallingSide) {
			Method originalBlockMethodAsMethod = resultBlock.OriginalBlockMethod.Clone() as Method;
			originalBlockMethodAsMethod.SetParent(resultBlock.OriginalBlockMethod.Parent as LanguageElement);
			LanguageElement currentCallingSide = resultBlock.CallingSide;
			LanguageElementCollection outParams = originalBlockMethodAsMethod.Parameters;
			LanguageElementCollection extractedDeclarations = new LanguageElementCollection();
			LanguageElementCollection nodes = new LanguageElementCollection();
			nodes.AddRange(originalBlockMethodAsMethod.Nodes);
			originalBlockMethodAsMethod.RemoveAllNodes();
			bool isExpression = nodes.Count == 1 && nodes[0] is Expression;
			if (isExpression) {
				consolidatedDeclaration.IsExpression = isExpression;
				SetDeclarationMethodType(originalBlockMethodAsMethod, resultBlock.OriginalBlockMethod.CodeChildren[0] as Expression);
			}
			if (consolidatedDeclaration.HasYieldStatements) {
				IHasType blockParent = resultBlock.OriginalParent as IHasType;
				if (blockParent != null)
					SetDeclarationMethodType(originalBlockMethodAsMethod, blockParent.Type);
			}
			foreach (LanguageElement node in nodes) {
				LanguageElement nodeClone = node.Clone() as LanguageElement;
				if (nodeClone != null) {
					if (nodeClone is BaseVariable && HasOutParameterDeclaration(nodeClone.Name, outParams)) {
						BaseVariable var = nodeClone as BaseVariable;
						nodeClone = ConvertVariableToAssignment(var);
						LanguageElement outParamDeclaration = GetOutParamVariableDeclaration(resultBlock.OriginalBlockMethod as LanguageElement, var);
						if (outParamDeclaration != null)
							extractedDeclarations.Add(outParamDeclaration);
					}
					if (nodeClone != null) {
						if (isExpression) {
							Return returnStatement = new Return(nodeClone as Expression);
							originalBlockMethodAsMethod.AddNode(returnStatement);
						}
						else
							originalBlockMethodAsMethod.AddNode(nodeClone);
					}
				}
			}
			if (changeCallingSide && extractedDeclarations.Count > 0) {
				ElementList elementList = new ElementList(extractedDeclarations);
				elementList.AddNode(currentCallingSide);
				resultBlock.CallingSide = elementList;
			}
			return originalBlockMethodAsMethod;
		}

		/// <summary>
		/// Sets the method's return type and makes it a function. A type reference expression is
		/// cloned directly; other expressions are resolved, with "System.Object" used when
		/// resolution fails. Built-in types and the case with no type reference are written with
		/// GetSimpleTypeName; otherwise the resolved reference is used.
		/// </summary>
		void SetDeclarationMethodType(Method targetMethod, IExpression expression) {
			string expressionCode = null;
			TypeReferenceExpression clonedTypeReference = null;
			if (expression is ITypeReferenceExpression)
				clonedTypeReference = expression.Clone() as TypeReferenceExpression;
			else {
				IElement resolvedType = expression.Resolve(ParserServices.SourceTreeResolver);
				if (resolvedType != null) {
					clonedTypeReference = SourceModelUtils.CreateTypeReferenceExpression(resolvedType, true);
					expressionCode = ParserServices.LanguageService.GenerateExpressionCode(clonedTypeReference);
				}
				else
					expressionCode = "System.Object";
			}
			if (ParserServices.LanguageService.IsBuiltInType(expressionCode) || clonedTypeReference == null) {
				expressionCode = ParserServices.LanguageService.GetSimpleTypeName(expressionCode);
				targetMethod.SetMemberTypeReference(new TypeReferenceExpression(expressionCode));
			}
			else
				targetMethod.SetMemberTypeReference(clonedTypeReference);
			targetMethod.MethodType = MethodTypeEnum.Function;
		}

		GenericModifier GetGenericModifierForAncestor(IElement originalParent) {
			if (originalParent == null)
				return null;
			ITypeElement block = originalParent is ITypeElement ? originalParent as ITypeElement : originalParent.ParentType;
			if (block == null)
				return null;
			TypeDeclaration blockDeclaration = block.ToLanguageElement() as TypeDeclaration;
			if (blockDeclaration == null)
				return null;
			GenericModifier genericModifier = blockDeclaration.GenericModifier;
			if (genericModifier == null)
				return null;
			return genericModifier.Clone() as GenericModifier;
		}

		/// <summary>
		/// Offers the existing duplicate method as a target only when the declaration allows it,
		/// the method has a project, every calling side can see it, and its parameters accept the
		/// new declaration's parameters. The position uses the method's parent type name and
		/// project.
		/// </summary>
		void AddAdditionalAvailablePositions(ConsolidationResult result) {
			if (!result.Declaration.CanUseExistingDeclaration)
				return;
			IProjectElement targetProject = result.Declaration.ExistingDeclaration.Project;
			if (targetProject == null)
				return;
			if (!DeclarationCanBeCaReferencedByCallingSide(result))
				return;
			if (!DeclarationCanBeReferencedByCallingSideByParameters(result))
				return;
			string projectName = targetProject.Name;
			string targetTypeName = ((BaseElement)result.Declaration.ExistingDeclaration.GetParentTypeDeclaration()).Name;
			ConsolidationPosition position = new ConsolidationPosition(ConsolidatedDeclarationPosition.ExistingMethod, ConsolidatedDeclarationProjectPosition.ExistingProject, targetTypeName, projectName);
			position.ProjectPath = targetProject.FilePath;
			result.AvailablePositions.Add(position);
		}

		/// <summary>
		/// Requires that no type parameters were introduced and that the new declaration has at
		/// least as many parameters as the existing one. Each existing parameter's type must
		/// resolve to a source TypeDeclaration that the matching new parameter's type Is; types
		/// without a source declaration fail. If either side is not a MemberWithParameters, the
		/// check passes.
		/// </summary>
		bool DeclarationCanBeReferencedByCallingSideByParameters(ConsolidationResult result) {
			if (result.Declaration.MethodDeclarationTypeParameters.Count > 0)
				return false;
			MemberWithParameters resultDeclaration = result.Declaration.Declaration as MemberWithParameters;
			MemberWithParameters existingDeclaration = result.Declaration.ExistingDeclaration as MemberWithParameters;
			if (resultDeclaration == null || existingDeclaration == null)
				return true;
			int existingParamsCount = existingDeclaration.ParameterCount;
			if (resultDeclaration.ParameterCount < existingParamsCount)
				return false;
			for (int i = 0; i < existingParamsCount; i++) {
				Param resultParam = resultDeclaration.Parameters[i] as Param;
				Param existingParam = existingDeclaration.Parameters[i] as Param;
				if (resultParam == null || resultParam.MemberTypeReference == null ||
					existingParam == null || existingDeclaration.MemberTypeReference == null) {
					return false;
				}
				TypeDeclaration resultParamType = resultParam.MemberTypeReference.GetDeclaration() as TypeDeclaration;
				TypeDeclaration existingParamType = existingParam.MemberTypeReference.GetDeclaration() as TypeDeclaration;
				if (resultParamType == null || existingParamType == null)
					return false;
				if (!resultParamType.Is(existingParamType))
					return false;
			}
			return true;
		}

		/// <summary>
		/// Returns a parameterless constructor: the first one among the declared constructors, or
		/// the implicit default when the type declares none. Null when neither exists.
		/// </summary>
		IMemberElement FindDefaultConstructor(ITypeElement type, ISourceTreeResolver resolver) {
			if (type == null)
				return null;
			IElementCollection constructors = LiteModelUtils.GetConstructorsFromType(resolver, type);
			if (constructors == null || constructors.Count <= 0) {
				IElement defaultConstructor = LiteModelUtils.GetDefaultConstructor(resolver, type);
				if (defaultConstructor == null)
					return null;
				constructors = new IElementCollection();
				constructors.Add(defaultConstructor);
			}
			foreach (IElement constructor in constructors) {
				IMethodElement method = constructor as IMethodElement;
				if (method != null && (method.Parameters == null || method.Parameters.Count <= 0))
					return method;
			}
			return null;
		}

		/// <summary>
		/// Unknown when the type is null or has no parameterless constructor, which makes the
		/// caller reject the existing method.
		/// </summary>
		MemberVisibility GetDefaultConstructorVisibility(ITypeElement type, ISourceTreeResolver resolver) {
			if (type == null)
				return MemberVisibility.Unknown;
			IMemberElement defaultConstructor = FindDefaultConstructor(type, resolver);
			if (defaultConstructor == null)
				return MemberVisibility.Unknown;
			return defaultConstructor.Visibility;
		}


		/// <summary>
		/// Compares the visibility each calling side needs with what the existing member offers. A
		/// static member offers its own visibility; an instance member offers its type's default
		/// constructor visibility, since callers must create an instance. A caller in the same type
		/// needs Private, the same project Internal, a derived type Protected, and any other
		/// project Public. MemberVisibility values are compared by numeric order; e.g. callers in
		/// the same project, not derived, need Internal, which a public member satisfies.
		/// </summary>
		bool DeclarationCanBeCaReferencedByCallingSide(ConsolidationResult result) {
			IMemberElement existingMember = result.Declaration.ExistingDeclaration as IMemberElement;
			if (existingMember == null)
				return false;
			ITypeElement existingMemberType = existingMember.ParentType;
			if (existingMemberType == null)
				return false;
			MemberVisibility existingVisibility = MemberVisibility.Unknown;
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			if (existingMember.IsStatic)
				existingVisibility = existingMember.Visibility;
			else
				existingVisibility = GetDefaultConstructorVisibility(existingMemberType, resolver);
			if (existingVisibility == MemberVisibility.Unknown)
				return false;
			IProjectElement existingProject = existingMember.Project;
			if (existingProject == null)
				return false;
			List<ConsolidationCallingSide> callingSides = result.CallingSides;
			if (callingSides == null || callingSides.Count <= 0)
				return false;
			MemberVisibility maxVisibility = MemberVisibility.Private;
			foreach (ConsolidationCallingSide side in callingSides) {
				ITypeElement typeElement = side.ParentType;
				if (typeElement == null)
					return false;
				IProjectElement containerProject = side.ParentType.Project;
				if (containerProject == null)
					return false;
				bool sidesAreTheSameType = TypeComparer.TypesAreEqual(resolver, typeElement, existingMemberType);
				if (sidesAreTheSameType) {
					if (maxVisibility < MemberVisibility.Private)
						maxVisibility = MemberVisibility.Private;
				}
				else {
					bool sidesAreFromTheSameRoot = containerProject.Name == existingProject.Name;
					if (sidesAreFromTheSameRoot && maxVisibility < MemberVisibility.Internal)
						maxVisibility = MemberVisibility.Internal;
					if (TypeComparer.TypeIsDerivedFrom(resolver, typeElement, existingMemberType)) {
						if (maxVisibility < MemberVisibility.Protected)
							maxVisibility = MemberVisibility.Protected;
					}
					else if (!sidesAreFromTheSameRoot)
						maxVisibility = MemberVisibility.Public;
				}
			}
			return existingVisibility >= maxVisibility;
		}

		/// <summary>
		/// Removes positions from the end so indexes stay valid. Positions in referenced or
		/// unreferenced projects go when they would create a project cycle; current-project
		/// positions go when the declaration would need a reference to one of the source projects.
		/// If pruning empties a list that was not empty, the result becomes unavailable for
		/// dependency or circular-reference reasons; a list that was already empty is left alone.
		/// </summary>
		void VerifyAvailablePositions(ConsolidationResult result, bool hasDependencies) {
			List<ConsolidationPosition> positions = result.AvailablePositions;
			if (positions == null)
				return;
			int initialCount = positions.Count;
			for (int i = positions.Count - 1; i >= 0; i--) {
				ConsolidationPosition position = positions[i];
				if (position.ProjectPos == ConsolidatedDeclarationProjectPosition.ReferencedProject || 
					position.ProjectPos == ConsolidatedDeclarationProjectPosition.UnreferencedProject) {
					if (WillIntroduceCircularReference(position.ProjectPath, result))
						positions.RemoveAt(i);
				}
				else
					if (position.ProjectPos == ConsolidatedDeclarationProjectPosition.CurrentProject &&
						result.Declaration.ProjectReferences.Count > 0) {
					bool referencesSourceProject = false;
					foreach (string sourceProject in result.SourceProjects) {
						foreach (string targetProject in result.Declaration.ProjectReferences) {
							if (sourceProject == targetProject)
								referencesSourceProject = true;
						}
					}
					if (referencesSourceProject)
						positions.RemoveAt(i);
				}
			}
			if (positions.Count == 0 && initialCount != 0) {
				if (hasDependencies)
					result.UnavailableReason = ConsolidationUnavailableReason.DependentMembers;
				else
					result.UnavailableReason = ConsolidationUnavailableReason.CircularReferencesResult;
				result.CanApply = false;
			}
		}

		/// <summary>
		/// True when any calling side comes from a static member; an empty sequence gives false.
		/// </summary>
		bool HasStaticCallingSide(IEnumerable<ConsolidationCallingSide> callingSides) {
			foreach (ConsolidationCallingSide callingSide in callingSides) {
				if (callingSide.IsStaticSource)
					return true;
			}
			return false;
		}

		/// <summary>
		/// Out parameters not reliably assigned before the first return get "name = default;"
		/// statements inserted at the top of the body, with the default value taken from the
		/// parameter's type.
		/// </summary>
		void InitializeOutParametersIfRequired(ConsolidationDeclaration consolidationDeclaration) {
			Method methodDeclaration = consolidationDeclaration.GetMethodDeclaration();
			if (methodDeclaration == null)
				return;
			List<Param> notInitializedOutParameters = GetNotInitializedOutParameters(methodDeclaration);
			LanguageElementCollection outParameterInitializations = new LanguageElementCollection();
			foreach (Param parameter in notInitializedOutParameters) {
				Assignment parameterInitialization = new Assignment();
				parameterInitialization.LeftSide = new ElementReferenceExpression(parameter.Name);
				parameterInitialization.Expression = new SnippetExpression(DefaultValueGenerator.GenerateDefaultValueForType(parameter.MemberTypeReference));
				outParameterInitializations.Add(parameterInitialization);
			}
			methodDeclaration.InsertNodes(0, outParameterInitializations);
		}

		/// <summary>
		/// Collects out parameters that need a default assignment. Parameters with no references
		/// are skipped. A reference placed after the first return clears hasInitialization; a
		/// reference on the left of an assignment sets hasAssignment; the scan stops at the first
		/// of these. A top-level assignment found before that return also sets hasAssignment. Only
		/// parameters with both flags true are left out, e.g. "r = 1;" before "return;" keeps r out
		/// of the list.
		/// </summary>
		static List<Param> GetNotInitializedOutParameters(Method methodDeclaration) {
			List<Param> result = new List<Param>();
			if (methodDeclaration == null)
				return result;
			LanguageElement returnStatement = methodDeclaration.FindChildByElementType(LanguageElementType.Return);
			foreach (Param param in methodDeclaration.Parameters) {
				if (!param.IsOutParam)
					continue;
				IElementCollection references = param.FindAllReferences(methodDeclaration);
				if (references == null || references.Count == 0)
					continue;
				bool hasInitialization = true;
				bool hasAssignment = false;
				foreach (IElement reference in references) {
					if (returnStatement != null) {
						if (reference.FirstNameRange.ToSourceRange().Start > returnStatement.Range.Start) {
							hasInitialization = false;
							break;
						}
					}
					IAssignmentStatement assignmentStatement = reference.Parent as IAssignmentStatement;
					if (assignmentStatement != null && assignmentStatement.LeftSide == reference) {
						hasAssignment = true;
						break;
					}
					IAssignmentExpression rawAssignment = reference.Parent as IAssignmentExpression;
					if (rawAssignment != null && rawAssignment.LeftSide == reference) {
						hasAssignment = true;
						break;
					}
				}
				if (AssignmentToParameterExist(methodDeclaration.Nodes, param.Name, returnStatement)) {
					hasAssignment = true;
				}
				if (hasAssignment && hasInitialization)
					continue;
				result.Add(param);
			}
			return result;
		}

		/// <summary>
		/// Walks the nodes in order. An assignment to another name is skipped; the first assignment
		/// to paramName decides, and it counts only when it starts before the first return. The
		/// first node that is not an assignment returns its children's result at once, so later
		/// siblings are not examined.
		/// </summary>
		static bool AssignmentToParameterExist(NodeList nodeList, string paramName, LanguageElement firstReturnStatement) {
			foreach (LanguageElement node in nodeList) {
				Assignment parameterAssignment = node as Assignment;
				if (parameterAssignment != null) {
					if (parameterAssignment.LeftSide.Name != paramName)
						continue;
					if (firstReturnStatement != null)
						return parameterAssignment.Range.Start < firstReturnStatement.Range.Start;
					else
						return true;
				}
				else
					return AssignmentToParameterExist(node.Nodes, paramName, firstReturnStatement);
			}
			return false;
		}

		/// <summary>
		/// Creates default options on first read when none were supplied, so callers never receive
		/// null.
		/// </summary>
		public ConsolidationOptions Options {
			get {
				if (_Options == null)
					_Options = new ConsolidationOptions();
				return _Options;
			}
		}

		/// <summary>
		/// Fixed storage path for the consolidation settings; the backslashes separate its levels.
		/// </summary>
		public static string StorageFullName { get { return "Editor\\Code Analysis\\Code Consolidation"; } }
	}
}
#pragma warning restore 1591
