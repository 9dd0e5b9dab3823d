/*
 * Collects, for each duplicate code block, the expressions that differ between blocks, the field
 * and type-parameter references, the member dependencies and the recursive calls. It then turns
 * them into parameters, type parameters and arguments of one shared consolidated declaration held
 * in the ConsolidationResult. Work happens in two phases: analysis code calls the Add* methods to
 * fill per-block collections, and later the Consolidate* methods read those collections. During
 * consolidation they rewrite _Result.Declaration and add arguments to each block's calling side.
 * Every per-block list is index-aligned: position i in one block's list is the counterpart of
 * position i in every other block's list, and the sorting and promotion steps depend on that. The
 * nested IntroducedTypeParameter groups type expressions that differ across blocks under one new
 * generic parameter and works out its constraints.
 */
using System;
using System.Collections.Generic;
using DevExpress.Refactor.Core;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.PlugInCore;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication{
	/// <summary>
	/// All per-block state is kept in dictionaries keyed by DuplicateCodeBlock. The lists stored
	/// under different keys must stay aligned by index, because consolidation pairs entry i of one
	/// block's list with entry i of every other block's list.
	/// </summary>
	public class CodeDifferences {
		/// <summary>
		/// These fields stay null until first use. Reach them through the properties below, which
		/// create an empty dictionary or list on first access.
		/// </summary>
		private Dictionary<DuplicateCodeBlock, IElementCollection> _Dependencies;
		private Dictionary<DuplicateCodeBlock, ExpressionCollection> _FieldReferences;
		private Dictionary<DuplicateCodeBlock, ExpressionCollection> _TypeParameterReferences;
		private Dictionary<DuplicateCodeBlock, ExpressionCollection> _DifferenceExpressions;
		private Dictionary<DuplicateCodeBlock, LanguageElementCollection> _RecursiveCalls;
		private List<IntroducedTypeParameter> _IntroducedTypeParameters;
		private ConsolidationResult _Result;
		private ConsolidationOptions _Options;
		private DuplicateCodeBlock _SelectedBlock;
		/// <summary>
		/// Incremented once for each expression that PromoteDifferenceToParameter turns into a new
		/// parameter. An expression that reuses an earlier parameter is not counted.
		/// </summary>
		private int _NumberOfIntroducedParameters;

		/// <summary>
		/// DeclarationBlock starts as the selected block. PromoteDifferenceToParameter uses it to
		/// pick whose expression list marks the locations in the declaration, and the public setter
		/// can change it.
		/// </summary>
		public CodeDifferences(ConsolidationResult result, DuplicateCodeBlock selectedBlock, ConsolidationOptions options){
			_Result = result;
			_Options = options;
			_SelectedBlock = selectedBlock;
			DeclarationBlock = _SelectedBlock;
		}

		#region Static Members

		/// <summary>
		/// Walks two parallel element trees pair by pair and returns the node in the second tree
		/// that sits at the same structural position as expression does in the first. For example,
		/// if expression is firstChildren[1].Children[0], the result is
		/// secondChildren[1].Children[0]. The result is null when no such position exists or when
		/// the node found there is not an Expression.
		/// </summary>
		public static Expression GetEqualExpression(Expression expression, IElementCollection fistChildren, IElementCollection secondChildren) {
			if (expression == null || fistChildren == null || secondChildren == null)
				return null;
			// When the child counts differ, the trees do not line up at this level, so this pair
			// of subtrees yields null. A caller one level up then goes on to the next sibling
			// pair.
			if (fistChildren.Count != secondChildren.Count)
				return null;
			for(int i = 0; i < fistChildren.Count; i++){
				Expression equalStatement = GetEqualExpression(expression, fistChildren[i], secondChildren[i]);
				if (equalStatement != null)
					return equalStatement;
			}
			return null;
		}

		/// <summary>
		/// The element overload and the collection overload recurse into each other, descending
		/// through Children until expression is found by reference.
		/// </summary>
		public static Expression GetEqualExpression(Expression expr, IElement firstElement, IElement secondElement) {
			if (expr == null || firstElement == null || secondElement == null)
				return null;
			// The match uses reference identity, not structural equality, so expression must be a
			// node of the first tree itself.
			if (expr == firstElement)
				return secondElement as Expression;
			return GetEqualExpression(expr, firstElement.Children, secondElement.Children);
		}

		#endregion

		#region Consolidation

		/// <summary>
		/// Builds the argument that the given block's call site passes for one promoted difference.
		/// If the expression uses no input parameters of the normalized method, the argument is a
		/// clone of the original expression, wrapped in ref when the helper asks for it. Otherwise
		/// it is a lambda with one implicitly typed parameter per input, whose body is the original
		/// expression. The result is null when the inputs don't match those recorded for the
		/// declaration side.
		/// </summary>
		private Expression GetCallingSideExpression(DuplicateCodeBlock block, Expression expression, IElementCollection inputParameters) {
			if (block == null || expression == null)
				return null;
			// The expression comes from the normalized copy of the block, so it is mapped back to
			// its element in the original source. That original element is what appears at the
			// call site.
			LanguageElement originalExpr = block.GetOriginalElement(expression) as LanguageElement;
			if (originalExpr == null)
				return null;
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			IElementCollection currInputParameters = Helper.GetExpressionInputParameters(expression, resolver, block.NormalizedBlockMethod);
			// The inputs must agree with those found when the parameter was promoted, or the
			// lambda's shape would not fit the parameter's declared type.
			if (!DuplicateCodeBlockMatching.CheckInputParametersMatch(inputParameters, currInputParameters))
				return null;
			// With no inputs, the value can be computed at the call site and passed directly.
			if (currInputParameters.Count == 0) {
				Expression newCallExpr = originalExpr.Clone() as Expression;
				if (Helper.NeedUseRefDirection(expression))
					newCallExpr = new ArgumentDirectionExpression(ArgumentDirection.Ref, newCallExpr);
				return newCallExpr;
			}
			// Each input variable becomes a lambda parameter, so the consolidated method can
			// supply those values when it invokes the delegate.
			LambdaExpression anonimousMethodExpression = new LambdaExpression();
			for (int j = 0; j < currInputParameters.Count; j++) {
				IElement inputParam = currInputParameters[j];
				if (inputParam == null)
					return null;
				// The lambda parameters take the block's original variable names, so the original
				// expression body, added below unchanged, still refers to them.
				string origName = block.GetOriginalVariableName(inputParam.Name);
				LambdaImplicitlyTypedParam param = new LambdaImplicitlyTypedParam(origName);
				anonimousMethodExpression.AddParameter(param);
			}
			anonimousMethodExpression.AddNode(originalExpr);
			return anonimousMethodExpression;
		}

		/// <summary>
		/// Relies on blocksList and expressionsList being parallel: it returns the expression list
		/// at the same index as declarationBlock. It returns null when the block is absent or that
		/// index is out of range.
		/// </summary>
		private ExpressionCollection GetDeclarationExpressions(DuplicateCodeBlock declarationBlock, List<DuplicateCodeBlock> blocksList, List<ExpressionCollection> expressionsList) {
			if (declarationBlock == null || blocksList == null || expressionsList == null)
				return null;
			int declarationBlockIndex = blocksList.IndexOf(declarationBlock);
			if (declarationBlockIndex < 0 || declarationBlockIndex >= expressionsList.Count)
				return null;
			return expressionsList[declarationBlockIndex];
		}
		
		
		/// <summary>
		/// Promotes each differing expression of one block to a parameter of the consolidated
		/// declaration, choosing the parameter type for each one. It returns a list parallel to
		/// differentExpressions: each entry holds the calling-side input parameters for that index,
		/// or null when the index reuses an earlier parameter. The whole result is null on any
		/// failure, and ConsolidateExpressions then stops.
		/// </summary>
		private List<IElementCollection> PromoteDifferenceToParameter(List<DuplicateCodeBlock> blocksList, List<ExpressionCollection> listExpressions, DuplicateCodeBlock block, ConsolidationDeclaration declaration, ExpressionCollection differentExpressions) {
			List<IElementCollection> callingSideInputParameters = new List<IElementCollection>();
			if (block == null || declaration == null || differentExpressions == null)
				return callingSideInputParameters;
			// When DeclarationBlock is not among blocksList, the given block's own expressions
			// mark the declaration locations instead.
			ExpressionCollection declarationExpressions = GetDeclarationExpressions(DeclarationBlock, blocksList, listExpressions);
			if (declarationExpressions == null)
				declarationExpressions = differentExpressions;
			ExpressionCollection processedExpressions = new ExpressionCollection();
			Dictionary<Expression, Expression> processedExpressionStatementMapping = new Dictionary<Expression, Expression>();
			// Each successful iteration adds exactly one entry to callingSideInputParameters. That
			// keeps it index-aligned with the expression lists that ConsolidateExpressions walks.
			for (int i = 0; i < differentExpressions.Count; i++) {
				Expression expression = differentExpressions[i];
				if (expression == null)
					return null;
				Expression originalExpression = declarationExpressions[i];
				if (originalExpression == null)
					return null;
				IElementCollection currCallingSideInputParameters = Helper.GetExpressionInputParameters(expression, ParserServices.SourceTreeResolver, block.NormalizedBlockMethod);
				if (currCallingSideInputParameters == null)
					return null;
				// This handles repeats. Suppose the selected block has x.Name at indices 0 and 2,
				// and every block has identical expressions at 0 and 2. Then index 2 takes no new
				// parameter: its location in the declaration is replaced by a clone of the
				// parameter reference made for index 0, and a null entry suppresses a second
				// call-site argument.
				Expression sameExpression = GetIdenticalExpression(processedExpressions, expression);
				if(sameExpression != null && processedExpressionStatementMapping.ContainsKey(sameExpression)
									&& ExpressionsAreIdenticalInAllBlocks(listExpressions, i, differentExpressions.IndexOf(sameExpression))) {
					LanguageElement declarationLocation = DuplicateCodeBlock.GetOriginalElement(declaration.GetMethodDeclaration(), originalExpression) as LanguageElement;
					Expression assignedStatement = processedExpressionStatementMapping[sameExpression];
					if(assignedStatement != null)
						declaration.ReplaceElement(declarationLocation, assignedStatement.Clone() as LanguageElement);
					callingSideInputParameters.Add(null);
					continue;
				}
				IElement expressionType = ParserServices.SourceTreeResolver.ResolveExpression(expression);
				// The parameter type is chosen in three steps. The first is the resolved type,
				// when it is the same in all blocks.
				if (!ExpressionTypesAreEqualInAllBlocks(listExpressions, i)) {
					if (ExpressionUsageTypesAreEqualInAllBlocks(listExpressions, i)) {
						// The second is the type as used at that spot, taken when it agrees across
						// all blocks even though the resolved types do not.
						expressionType = Helper.GetReferenceUsageType(expression, expressionType);
					} else {
						// The last resort builds a generic type. Every differing part of the
						// per-block types must map onto a type parameter already registered
						// through AddIntroducedTypeParameter, otherwise promotion fails.
						List<TypeReferenceExpression> listExpressionsTypes = GetExpressionTypes(listExpressions, i);
						List<List<TypeReferenceExpression>> listOfListDifferences = FindDifferencesInExpressionTypes(listExpressionsTypes);
						if (listOfListDifferences == null)
							return null;
						List<IntroducedTypeParameter> introducedTypes = new List<IntroducedTypeParameter>();
						foreach (List<TypeReferenceExpression> differenceInBlocks in listOfListDifferences) {
							IntroducedTypeParameter introducedTypeParameter = GetIntroducedTypeParameter(blocksList, differenceInBlocks);
							if (introducedTypeParameter == null)
								return null;
							introducedTypes.Add(introducedTypeParameter);
						}
						// The differing parts of the first block's type are replaced by the
						// introduced type parameter names. If the helper reports int and string as
						// the differing parts of List<int> and List<string>, and that column maps
						// to T1, the type becomes List<T1>. A difference that is the whole type
						// becomes T1 itself.
						TypeReferenceExpression resultType = listExpressionsTypes[0];
						for (int j = 0; j < listOfListDifferences.Count; j++) {
							TypeReferenceExpression origExprType = listOfListDifferences[j][0];
							TypeReferenceExpression introducedTypeParameterLocation = new TypeReferenceExpression(introducedTypes[j].Name);
							// When the difference is the whole type, the root is swapped rather
							// than a detail node inside it.
							if (resultType == origExprType)
								resultType = introducedTypeParameterLocation;
							else
								resultType.ReplaceDetailNode(origExprType, introducedTypeParameterLocation);
						}
						expressionType = resultType;
					}
				}
				// This option decides whether member references are passed wrapped in lambdas. It
				// is handed on to the declaration's promotion logic.
				bool useLambdaForMemberReferences = _Options.MemberReferencesConsolidation == MemberReferencesConsolidation.WrapReferencesIntoLambdas;
				Expression declExpression = declaration.PromoteExpressionToParameter(this, originalExpression, expressionType, block, currCallingSideInputParameters, useLambdaForMemberReferences);
				if (declExpression == null) return null;
				_NumberOfIntroducedParameters++;
				string declExpressionName = declExpression.Name;
				LanguageElementCollection recursiveCalls;
				// Recursive calls recorded for this block receive the new parameter's name as an
				// extra argument, appended in promotion order. That way the recursive call passes
				// its own parameter along.
				if (RecursiveCalls.TryGetValue(block, out recursiveCalls)) {
					foreach (LanguageElement recursiveCall in recursiveCalls) {
						IHasArguments hasArgsCall = recursiveCall as IHasArguments;
						if (hasArgsCall != null)
							hasArgsCall.AddArgument(new ElementReferenceExpression(declExpressionName));
					}
				}
				// The expression and its declaration-side parameter reference are remembered, so a
				// later identical expression can reuse them.
				callingSideInputParameters.Add(currCallingSideInputParameters);
				processedExpressions.Add(expression);
				processedExpressionStatementMapping.Add(expression, declExpression);
			}
			return callingSideInputParameters;
		}

		/// <summary>
		/// Compares every block's type with the first block's type. It returns one column per
		/// differing part, and each column lists that part's type per block. For example, if the
		/// helper reports int versus string for List&lt;int&gt; and List&lt;string&gt;, and nothing
		/// for a third List&lt;int&gt;, the result is [[int, string, int]]. It returns null for
		/// empty input or when a comparison yields unequal difference counts.
		/// </summary>
		private List<List<TypeReferenceExpression>> FindDifferencesInExpressionTypes(List<TypeReferenceExpression> expressionsTypes) {
			if (expressionsTypes == null || expressionsTypes.Count == 0)
				return null;
			List<List<TypeReferenceExpression>> listOfListDifferences = new List<List<TypeReferenceExpression>>();
			TypeReferenceExpression baseSideType = expressionsTypes[0];
			for (int i = 1; i < expressionsTypes.Count; i++) {
				List<TypeReferenceExpression> expression = new List<TypeReferenceExpression>();
				List<TypeReferenceExpression> otherExpression = new List<TypeReferenceExpression>();
				Helper.FindDifferencesInTypes(baseSideType, expressionsTypes[i], expression, otherExpression);
				if (expression.Count != otherExpression.Count)
					return null;
				// Columns are created only by the first block that differs from the base. Slots of
				// earlier blocks get the base part, because those blocks matched the base.
				if (listOfListDifferences.Count == 0)
					for (int j = 0; j < expression.Count; j++) {
						TypeReferenceExpression[] blockTypes = new TypeReferenceExpression[expressionsTypes.Count];
						blockTypes[0] = expression[j];
						// Example: if block 1 equals the base and block 2 differs first, then for
						// i = 2 this loop fills slot 1 with the base part.
						for (int k = 1; k < i; k++)
							blockTypes[k] = expression[j];
						List<TypeReferenceExpression> newList = new List<TypeReferenceExpression>(blockTypes);
						listOfListDifferences.Add(newList);
					}
				for (int j = 0; j < otherExpression.Count; j++)
					listOfListDifferences[j][i] = otherExpression[j];
				// A block that matches the base type entirely gets the base entry copied into its
				// slot of the first column.
				if (otherExpression.Count == 0 && listOfListDifferences.Count > 0)
					listOfListDifferences[0][i] = listOfListDifferences[0][0];
			}
			return listOfListDifferences;
		}

		/// <summary>
		/// Resolves the expression at index i in each block's list to a type reference, parented to
		/// that expression. Expressions that don't resolve are skipped, so the result can be
		/// shorter than listExpressions.
		/// </summary>
		private List<TypeReferenceExpression> GetExpressionTypes(List<ExpressionCollection> listExpressions, int i) {
			List<TypeReferenceExpression> result = new List<TypeReferenceExpression>();
			foreach (ExpressionCollection expressions in listExpressions) {
				Expression expr = expressions[i];
				IElement typeClass = ParserServices.SourceTreeResolver.ResolveExpression(expr);
				if (typeClass != null) {
					TypeReferenceExpression typeExpr = SourceModelUtils.CreateTypeReferenceExpression(typeClass);
					typeExpr.SetParent(expr);
					result.Add(typeExpr);
				}
			}
			return result;
		}

		/// <summary>
		/// Returns the first registered introduced type parameter that accepts, for every block,
		/// that block's type in this column. listExpressions must be parallel to blocksList. The
		/// result is null when none fits.
		/// </summary>
		private IntroducedTypeParameter GetIntroducedTypeParameter(List<DuplicateCodeBlock> blocksList, List<TypeReferenceExpression> listExpressions) {
			foreach (IntroducedTypeParameter introducedTypeParameter in IntroducedTypeParameters) {
				bool match = true;
				for (int i = 0; i < blocksList.Count; i++) {
					DuplicateCodeBlock block = blocksList[i];
					TypeReferenceExpression exprType = listExpressions[i];
					if (!introducedTypeParameter.CanAddExpression(block, exprType)) {
						match = false;
						break;
					}
				}
				if (match)
					return introducedTypeParameter;
			}
			return null;
		}

		/// <summary>
		/// Compares the types as used at the spot, through the helper, instead of the resolved
		/// expression types.
		/// </summary>
		private bool ExpressionUsageTypesAreEqualInAllBlocks(List<ExpressionCollection> list, int expressionIndex) {
			return ExpressionTypesAreEqualInAllBlocks(list, expressionIndex, expression => Helper.GetExpressionUsageType(expression));
		}

		private bool ExpressionTypesAreEqualInAllBlocks(List<ExpressionCollection> list, int expressionIndex) {
			return ExpressionTypesAreEqualInAllBlocks(list, expressionIndex, expression => ParserServices.SourceTreeResolver.ResolveExpression(expression));
		}

		/// <summary>
		/// Returns true only if each list is non-null and has the same count, index is within
		/// range, and each expression at that index resolves to a non-null type that TypeComparer
		/// finds equal to the first one. An empty list of lists passes.
		/// </summary>
		private bool ExpressionTypesAreEqualInAllBlocks(List<ExpressionCollection> list, int expressionIndex, Func<IExpression, IElement> expressionTypeResolver) {
			if (list == null || expressionIndex < 0)
				return false;
			int itemCount = -1;
			IElement expressionType = null;
			foreach (ExpressionCollection expressions in list) {
				if (expressions == null || expressionIndex >= expressions.Count)
					return false;
				// The first list fixes the count that every other list must match.
				if (itemCount == -1)
					itemCount = expressions.Count;
				else if (itemCount != expressions.Count)
					return false;
				Expression expression = expressions[expressionIndex];
				IElement currExpressionType = expressionTypeResolver(expression);
				if (currExpressionType == null)
					return false;
				if (expressionType == null)
					expressionType = currExpressionType;
				else if (!TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, currExpressionType, expressionType))
					return false;
			}
			return true;
		}

		/// <summary>
		/// Returns the first stored expression that IsIdenticalTo reports as equal, or null.
		/// </summary>
		private Expression GetIdenticalExpression(ExpressionCollection collection, Expression expression) {
			if (collection == null || expression == null)
				return null;
			foreach (Expression storedExpression in collection)
				if (storedExpression != null && storedExpression.IsIdenticalTo(expression))
					return storedExpression;
			return null;
		}

		/// <summary>
		/// True only if the expressions at both indices are identical within every block's list.
		/// Any null list, null expression or out-of-range index gives false.
		/// </summary>
		private bool ExpressionsAreIdenticalInAllBlocks(List<ExpressionCollection> list, int firstIndex, int secondIndex) {
			if (list == null || firstIndex < 0 || secondIndex < 0)
				return false;
			foreach (ExpressionCollection expressions in list) {
				if (expressions == null || firstIndex >= expressions.Count || secondIndex >= expressions.Count)
					return false;
				Expression firstExpression = expressions[firstIndex];
				if (firstExpression == null || !firstExpression.IsIdenticalTo(expressions[secondIndex]))
					return false;
			}
			return true;
		}

		/// <summary>
		/// Removes a block's recorded dependencies that are the same member as one of its
		/// difference expressions. Those expressions are about to be promoted to parameters in
		/// ConsolidateExpressions. Matching needs the names to be equal and Helper.MembersAreEqual
		/// to hold for the resolved declarations.
		/// </summary>
		private void RemoveDependencyIfMovedToParameter(DuplicateCodeBlock duplicateBlock, ExpressionCollection expressions) {
			if (duplicateBlock == null || expressions == null)
				return;
			IElementCollection blockDependencies;
			if (!Dependencies.TryGetValue(duplicateBlock, out blockDependencies))
				return;
			// Iterating backwards keeps the indices of the items not yet visited valid after a
			// removal.
			for (int d = blockDependencies.Count - 1; d >= 0; d--) {
				IElement currDependency = blockDependencies[d];
				foreach (Expression expression in expressions) {
					// The cheap name comparison runs before resolving the expression's
					// declaration.
					if (currDependency.Name == expression.Name) {
						IMemberElement currDependentMember = currDependency as IMemberElement;
						if (currDependentMember != null) {
							IMemberElement expressionMember = expression.GetDeclaration(false) as IMemberElement;
							if (expressionMember != null && Helper.MembersAreEqual(currDependentMember, expressionMember)) {
								blockDependencies.Remove(currDependency);
								break;
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Depth-first pre-order search from parentElement. It returns 1 if first is reached before
		/// second, -1 if second is reached first, and 0 if neither is under parentElement. If first
		/// and second are the same node, the result is 1.
		/// </summary>
		private int CompareExpressionPositions(IElement parentElement, Expression first, Expression second) {
			if (parentElement == null)
				return 0;
			if (parentElement == first)
				return 1;
			if (parentElement == second)
				return -1;
			foreach (IElement child in parentElement.Children) {
				int result = CompareExpressionPositions(child, first, second);
				if (result != 0)
					return result;
			}
			return 0;
		}

		/// <summary>
		/// Swaps positions i and j in every block's list, so the lists stay aligned by index while
		/// sorting.
		/// </summary>
		private void ReplaceExpressions(List<ExpressionCollection> list, int i, int j) {
			foreach (ExpressionCollection expressions in list) {
				Expression tmp = expressions[i];
				expressions[i] = expressions[j];
				expressions[j] = tmp;
			}
		}

		/// <summary>
		/// Hoare-style quicksort that orders expressions by their position in blockMethod. Every
		/// swap goes through ReplaceExpressions, so all block lists are permuted the same way. The
		/// swaps reach expressions itself only because it is one of the collections in list.
		/// </summary>
		private void SortListByExpressionPosition(List<ExpressionCollection> list, ExpressionCollection expressions, IElement blockMethod, int low, int hi) {
			int i = low, j = hi;
			// The pivot element is captured once, so it stays the same node while swaps move it
			// around.
			Expression middle = expressions[low + ((hi - low) / 2)];
			do {
				while (i < hi && CompareExpressionPositions(blockMethod, middle, expressions[i]) < 0)
					i++;
				while (low < j && CompareExpressionPositions(blockMethod, expressions[j], middle) < 0)
					j--;
				// The loops above stop at an element after the pivot on the left and one before it
				// on the right, so swapping them moves both toward sorted order.
				if (i <= j) {
					if (i < j)
						ReplaceExpressions(list, i, j);
					i++;
					j--;
				}
			} while (i <= j);
			if (low < j)
				SortListByExpressionPosition(list, expressions, blockMethod, low, j);
			if (i < hi)
				SortListByExpressionPosition(list, expressions, blockMethod, i, hi);
		}

		/// <summary>
		/// With fewer than two expressions there is nothing to order.
		/// </summary>
		private void SortListByExpressionPosition(List<ExpressionCollection> list, ExpressionCollection expressions, IElement selectedBlock) {
			if (expressions.Count < 2)
				return;
			SortListByExpressionPosition(list, expressions, selectedBlock, 0, expressions.Count - 1);
		}

		/// <summary>
		/// Runs the consolidation steps in a fixed order. First it drops dependencies that become
		/// parameters. Then it sorts all lists by source order in the selected block, so parameters
		/// follow reading order. It promotes the selected block's expressions to parameters, and
		/// finally adds one calling-side argument per index for each block. It returns false on any
		/// failure.
		/// </summary>
		private bool ConsolidateExpressions(List<DuplicateCodeBlock> blocksList, List<ExpressionCollection> expressionsList, ExpressionCollection selectedBlockExpressions) {
			if (selectedBlockExpressions == null)
				return false;
			for (int i = 0; i < blocksList.Count; i++) {
				DuplicateCodeBlock block = blocksList[i];
				ExpressionCollection expressions = expressionsList[i];
				RemoveDependencyIfMovedToParameter(block, expressions);
			}
			// Sorting must come before promotion, because the index of each promoted expression
			// fixes both its parameter position and the matching argument in every block.
			SortListByExpressionPosition(expressionsList, selectedBlockExpressions, _SelectedBlock.NormalizedBlockMethod);
			List<IElementCollection> callingSideInputParameters = PromoteDifferenceToParameter(blocksList, expressionsList, _SelectedBlock, _Result.Declaration, selectedBlockExpressions);
			if (callingSideInputParameters == null)
				return false;
			// Every block must have as many expressions as the first, or the index pairing with
			// callingSideInputParameters breaks.
			int collectionCount = expressionsList[0].Count;
			ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
			for (int i = 0; i < expressionsList.Count; i++) {
				ExpressionCollection expressions = expressionsList[i];
				if (expressions == null || expressions.Count != collectionCount)
					return false;
				DuplicateCodeBlock block = blocksList[i];
				List<IMemberElement> processedDependencies = new List<IMemberElement>();
				for (int j = 0; j < expressions.Count; j++) {
					IMemberElement dependentMemberDecl = resolver.GetDeclaration(expressions[j]) as IMemberElement;
					// A dependency here is a top-level member (no ParentMember) that is either a
					// field or a static dependency of the block's own type.
					bool isDependency = dependentMemberDecl != null && dependentMemberDecl.ParentMember == null &&
						(dependentMemberDecl is IFieldElement || Helper.IsCurrentTypeStaticDependency(dependentMemberDecl, block));
					if (isDependency) {
						// A field or static member that is referenced again within the same block
						// gets only one argument.
						if (processedDependencies.Contains(dependentMemberDecl))
							continue;
						processedDependencies.Add(dependentMemberDecl);
					}
					// A null entry means this index reuses an earlier parameter, so no argument is
					// added for it.
					IElementCollection currCallingSideInputParameters = callingSideInputParameters[j];
					if (currCallingSideInputParameters != null) {
						Expression callingSideExpression = GetCallingSideExpression(block, expressions[j], currCallingSideInputParameters);
						if (callingSideExpression == null) 
							return false;
						ConsolidationCallingSide callingSide = _Result.GetCallingSideForBlock(block);
						if (callingSide != null)
							callingSide.AddArgument(callingSideExpression);
					}
				}
			}
			return true;
		}

		/// <summary>
		/// True when the block has a recorded difference list that contains the expression.
		/// </summary>
		internal bool ContainsExpression(DuplicateCodeBlock block, IExpression expression) {
			ExpressionCollection expressions;
			if (DifferenceExpressions.TryGetValue(block, out expressions) && expressions.Contains(expression))
				return true;
			return false;
		}

		/// <summary>
		/// Seeds a newly seen block's list with the counterparts of the expressions already
		/// recorded for an existing block. GetEqualExpression maps them into this block's tree, so
		/// the new list starts aligned with the existing ones.
		/// </summary>
		private void AddExistingExpressions(DuplicateCodeBlock block, ExpressionCollection list) {
			foreach(DuplicateCodeBlock existingBlock in DifferenceExpressions.Keys){
				ExpressionCollection existingBlockExpressions = DifferenceExpressions[existingBlock];
				foreach (Expression existingExpr in existingBlockExpressions) {
					Expression eqExpr = GetEqualExpression(existingExpr, existingBlock.NormalizedBlockMethod.CodeChildren, block.NormalizedBlockMethod.CodeChildren);
					if(!list.Contains(eqExpr))
						list.Add(eqExpr);
				}
				// The loop breaks after the first key, so only that key's list is mapped.
				break;
			}
		}

		/// <summary>
		/// Records a differing expression for a block and mirrors it into every known block. Each
		/// block's list gains the counterpart at the same position, found with GetEqualExpression,
		/// so one difference occupies the same index everywhere. A block seen for the first time is
		/// seeded first by AddExistingExpressions.
		/// </summary>
		public void AddDifferenceExpression(DuplicateCodeBlock block, IExpression expression) {
			ExpressionCollection expressions;
			if (DifferenceExpressions.ContainsKey(block))
				expressions = DifferenceExpressions[block];
			else {
				expressions = new ExpressionCollection();
				AddExistingExpressions(block, expressions);
				DifferenceExpressions.Add(block, expressions);
			}
			// A repeated expression is ignored, so the mirroring below runs only once per new
			// difference.
			if (!expressions.Contains(expression)) {
				expressions.Add(expression);
				// For the block itself, GetEqualExpression finds the expression in its own tree,
				// and the Contains check prevents adding it twice.
				foreach(DuplicateCodeBlock expressionBlock in DifferenceExpressions.Keys) {
					ExpressionCollection expressionBlockExpressions = DifferenceExpressions[expressionBlock];
					Expression equalExpr = GetEqualExpression(expression as Expression, block.NormalizedBlockMethod.CodeChildren, expressionBlock.NormalizedBlockMethod.CodeChildren);
					if(!expressionBlockExpressions.Contains(equalExpr))
						expressionBlockExpressions.Add(equalExpr);
				}
			}
		}
		
		public void AddFieldReference(DuplicateCodeBlock duplicateBlock, IExpression fieldReference) {
			AddExpressionToCollection(duplicateBlock, FieldReferences, fieldReference);
		}
		
		/// <summary>
		/// Each block keeps a list of members it depends on, with duplicates ignored.
		/// </summary>
		public void AddDependency(DuplicateCodeBlock duplicateBlock, IElement dependency) {
			IElementCollection dependencies;
			if (Dependencies.ContainsKey(duplicateBlock))
				dependencies = Dependencies[duplicateBlock];
			else {
				dependencies = new IElementCollection();
				Dependencies.Add(duplicateBlock, dependencies);
			}
			if (!dependencies.Contains(dependency))
				dependencies.Add(dependency);
		}
		
		/// <summary>
		/// Records a recursive call inside a block. A method reference is replaced by its parent,
		/// which is the call holding the arguments. The call is mapped to the block's original
		/// method and stored as a clone, and PromoteDifferenceToParameter and
		/// ConsolidateRecursiveCalls later edit that clone.
		/// </summary>
		public void AddRecursiveCall(DuplicateCodeBlock duplicateBlock, IElement element) {
			LanguageElementCollection callsCollection;
			if (RecursiveCalls.ContainsKey(duplicateBlock))
				callsCollection = RecursiveCalls[duplicateBlock];
			else {
				callsCollection = new LanguageElementCollection();
				RecursiveCalls.Add(duplicateBlock, callsCollection);
			}
			if (!callsCollection.Contains(element)) {
				LanguageElement langElement = element as LanguageElement;
				if (element is MethodReferenceExpression)
					langElement = element.Parent as LanguageElement;
				// When the call cannot be mapped into the original method, nothing is stored.
				LanguageElement origLanguage = DuplicateCodeBlock.GetOriginalElement(duplicateBlock.OriginalBlockMethod, langElement) as LanguageElement;
				if (origLanguage != null)
					callsCollection.Add(origLanguage.Clone());
			}
		}

		#region Type parameters

		internal void AddTypeParameter(DuplicateCodeBlock duplicateBlock, IExpression typeParameterReference) {
			AddExpressionToCollection(duplicateBlock, TypeParameterReferences, typeParameterReference);
		}

		/// <summary>
		/// Shared by field and type-parameter references. A null expression is ignored, and an
		/// expression is skipped when it is already stored or sits inside one that is.
		/// </summary>
		private void AddExpressionToCollection(DuplicateCodeBlock duplicateBlock, Dictionary<DuplicateCodeBlock, ExpressionCollection> collection, IExpression expression) {
			if (expression == null)
				return;
			ExpressionCollection expressions;
			if (collection.ContainsKey(duplicateBlock))
				expressions = collection[duplicateBlock];
			else {
				expressions = new ExpressionCollection();
				collection.Add(duplicateBlock, expressions);
			}
			if(!IsCollectionContainsOrContainsParent(expressions, expression))
				expressions.Add(expression);
		}

		/// <summary>
		/// True when the collection holds the expression itself or one of its ancestors.
		/// </summary>
		private bool IsCollectionContainsOrContainsParent(ExpressionCollection collection, IExpression expression) {
			if (collection == null || expression == null)
				return false;
			for (int i = 0; i < collection.Count; i++) {
				Expression storedExpression = collection[i];
				if (storedExpression == expression || expression.IsParentedBy(storedExpression))
					return true;
			}
			return false;
		}

		/// <summary>
		/// Records that two type expressions from two blocks stand for the same introduced type
		/// parameter. They join the first existing group whose per-block types accept both, or else
		/// a new group is created. The order of the groups later sets their names T1, T2 and so on.
		/// </summary>
		internal void AddIntroducedTypeParameter(DuplicateCodeBlock firstBlock, IExpression firstExpression, DuplicateCodeBlock secondBlock, IExpression secondExpression) {
			foreach (IntroducedTypeParameter introducedTypeParameter in IntroducedTypeParameters) {
				if (introducedTypeParameter.CanAddExpression(firstBlock, firstExpression) && introducedTypeParameter.CanAddExpression(secondBlock, secondExpression)) {
					introducedTypeParameter.AddExpression(firstBlock, firstExpression);
					introducedTypeParameter.AddExpression(secondBlock, secondExpression);
					return;
				}
			}
			IntroducedTypeParameter newIntroducedTypeParameter = new IntroducedTypeParameter();
			newIntroducedTypeParameter.AddExpression(firstBlock, firstExpression);
			newIntroducedTypeParameter.AddExpression(secondBlock, secondExpression);
			IntroducedTypeParameters.Add(newIntroducedTypeParameter);
		}

		/// <summary>
		/// Scans a member's declared type and each parameter's type for references to type
		/// parameters and records them for the block.
		/// </summary>
		internal void AddTypeParametersFromMember(DuplicateCodeBlock duplicateBlock, IElement member) {
			IHasType hasType = member as IHasType;
			if (hasType != null)
				AddTypeParametersFromTypeReference(duplicateBlock, hasType.Type);
			IWithParameters hasParams = member as IWithParameters;
			if (hasParams != null) {
				foreach (IParameterElement param in hasParams.Parameters)
					AddTypeParametersFromTypeReference(duplicateBlock, param.Type);
			}
		}

		/// <summary>
		/// Recurses into child type references such as generic arguments, so the T in List&lt;T&gt;
		/// is found. A child that is not a type reference arrives as null and ends that branch.
		/// </summary>
		private void AddTypeParametersFromTypeReference(DuplicateCodeBlock duplicateBlock, ITypeReferenceExpression typeReference) {
			if (typeReference == null)
				return;
			if (IsTypeParameterReference(typeReference))
				AddTypeParameter(duplicateBlock, typeReference.ToLanguageElement() as Expression);
			foreach (IElement child in typeReference.Children)
				AddTypeParametersFromTypeReference(duplicateBlock, child as ITypeReferenceExpression);
		}

		/// <summary>
		/// A reference counts as a type parameter when it resolves to an ITypeParameter or to a
		/// type element flagged IsTypeParameter.
		/// </summary>
		private bool IsTypeParameterReference(ITypeReferenceExpression typeReference) {
			IElement resolvedType = ParserServices.SourceTreeResolver.ResolveExpression(typeReference);
			if (resolvedType is ITypeParameter)
				return true;
			ITypeElement typeElement = resolvedType as ITypeElement;
			if (typeElement != null && typeElement.IsTypeParameter)
				return true;
			return false;
		}

		#endregion Type parameters

		/// <summary>
		/// A block with no recorded field references gets a fresh empty collection, which is not
		/// stored.
		/// </summary>
		private ExpressionCollection GetFieldReferences(DuplicateCodeBlock block) {
			ExpressionCollection expr;
			if (!FieldReferences.TryGetValue(block, out expr))
				expr = new ExpressionCollection();
			return expr;
		}

		/// <summary>
		/// Turns field references into parameters, choosing which ones by where the consolidated
		/// declaration goes. The ref flag makes the work run at most once. A new helper class or an
		/// existing class takes every field reference. A base class or new ancestor class takes
		/// only fields declared in the block's own type. A new root class takes only positions
		/// where blocks refer to different fields.
		/// </summary>
		public void ConsolidateFieldReferences(ConsolidationPosition pos, ref bool fieldParametersWereConsolidated) {
			if (fieldParametersWereConsolidated)
				return;
			List<DuplicateCodeBlock> blocksList = new List<DuplicateCodeBlock>(FieldReferences.Keys);
			if (blocksList == null)
				return;
			List<ExpressionCollection> listExpressions = new List<ExpressionCollection>();
			ExpressionCollection selectedBlockExpressions = new ExpressionCollection();
			// Code placed in another class cannot reach the blocks' fields, so all references
			// become parameters.
			if (pos.DeclarationPos == ConsolidatedDeclarationPosition.NewHelperClass || pos.DeclarationPos == ConsolidatedDeclarationPosition.ExistingClass) {
				foreach (DuplicateCodeBlock currBlock in blocksList) {
					ExpressionCollection currList = GetFieldReferences(currBlock);
					if (currList != null)
						listExpressions.Add(currList);
					if (currBlock == _SelectedBlock)
						selectedBlockExpressions = currList;
				}
			} else if (pos.DeclarationPos == ConsolidatedDeclarationPosition.BaseClass || pos.DeclarationPos == ConsolidatedDeclarationPosition.NewAncestorClass) {
				// Only fields whose declaring type has the same full name as the block's own type
				// are kept. Fields from other types stay as they are.
				foreach (DuplicateCodeBlock currBlock in blocksList) {
					ExpressionCollection selected = new ExpressionCollection();
					ITypeElement currTypeDeclarataion = (currBlock.OriginalParent is ITypeElement) ? (ITypeElement)currBlock.OriginalParent : currBlock.OriginalParent.ParentType;
					ExpressionCollection currExprs = GetFieldReferences(currBlock);
					if (currExprs != null) {
						foreach (IExpression expression in currExprs) {
							if (expression != null) {
								IMemberElement member = expression.GetDeclaration(false) as IMemberElement;
								if (member != null && member.ParentType.FullName == currTypeDeclarataion.FullName)
									selected.Add(expression);
							}
						}
					}
					listExpressions.Add(selected);
					if (currBlock == _SelectedBlock)
						selectedBlockExpressions = selected;
				}
			} else if (pos.DeclarationPos == ConsolidatedDeclarationPosition.NewRootClass) {
				// This branch runs only when the selected block has field references. Blocks with
				// no entry are not visited, because blocksList holds only keys of FieldReferences.
				ExpressionCollection selectedBlockFieldReferences;
				if (FieldReferences.TryGetValue(_SelectedBlock, out selectedBlockFieldReferences)) {
					foreach (DuplicateCodeBlock currBlock in blocksList) {
						ExpressionCollection currBlockExpressions = GetFieldReferences(currBlock);
						if (currBlockExpressions != null) {
							// A block whose reference count differs from the selected block's
							// cannot be compared position by position, so its whole list is used.
							if (currBlockExpressions.Count != selectedBlockFieldReferences.Count) {
								listExpressions.Add(currBlockExpressions);
								if (currBlock == _SelectedBlock)
									selectedBlockExpressions = currBlockExpressions;
							} else {
								for (int i = 0; i < currBlockExpressions.Count; i++) {
									Expression expr = currBlockExpressions[i];
									if (expr != null) {
										Expression selectedExpr = selectedBlockFieldReferences[i];
										// Example: the selected block reads this.a at index 0 and
										// another block reads this.b there. The counterpart of
										// that position is then added to every block's list, so
										// the position becomes one parameter.
										if (expr.GetDeclaration(false) != selectedExpr.GetDeclaration(false)) {
											for (int j = 0; j < blocksList.Count; j++) {
												DuplicateCodeBlock block = blocksList[j];
												Expression equalExpr = GetEqualExpression(expr, currBlock.NormalizedBlockMethod.CodeChildren, block.NormalizedBlockMethod.CodeChildren);
												// Lists are created on demand so that
												// listExpressions[j] belongs to blocksList[j].
												if (listExpressions.Count <= j)
													listExpressions.Add(new ExpressionCollection());
												listExpressions[j].Add(equalExpr);
												if (block == _SelectedBlock)
													selectedBlockExpressions = listExpressions[j];
											}
										}
									}
								}
							}
						}
					}
				}
			}
			// The flag is set whenever any list was built. The bool returned by
			// ConsolidateExpressions is not used here.
			if(listExpressions.Count > 0) {
				fieldParametersWereConsolidated = true;
				ConsolidateExpressions(blocksList, listExpressions, selectedBlockExpressions);
			}
		}

		/// <summary>
		/// Copies each distinct type parameter referenced in the selected block onto the
		/// consolidated declaration, either on the method or on the type. Each calling side gets
		/// the name of its own reference at the same index as a type argument. Example: if the
		/// selected block references T and another block references U at index 0, the declaration
		/// gains a clone of T, and the two calling sides pass T and U.
		/// </summary>
		public void ConsolidateTypeParameterReferences(ConsolidationPosition pos, ref bool typeParametersWereConsolidated) {
			if (typeParametersWereConsolidated)
				return;

			List<DuplicateCodeBlock> blocksList = new List<DuplicateCodeBlock>(TypeParameterReferences.Keys);
			if (blocksList == null)
				return;
			IElementCollection dependencyMembers;
			Dependencies.TryGetValue(_SelectedBlock, out dependencyMembers);
			// Tracks declarations already handled, so a type parameter referenced several times is
			// added only once.
			TypeParameterCollection processedTypeParameters = new TypeParameterCollection();
			ExpressionCollection typeParameterReferences;
			if (TypeParameterReferences.TryGetValue(_SelectedBlock, out typeParameterReferences)) {
				for (int i = 0; i < typeParameterReferences.Count; i++) {
					Expression typeParamReference = typeParameterReferences[i];
					TypeParameter declaration = typeParamReference.GetDeclaration() as TypeParameter;
					if (declaration != null && !processedTypeParameters.Contains(declaration)) {
						processedTypeParameters.Add(declaration);
						TypeParameter clonnedDeclaration = declaration.Clone() as TypeParameter;
						// Reads the option that asks for introduced type parameters on the type
						// declaration rather than the method.
						bool moveIntoTypeDeclarations = _Options.MoveIntroducedTypeParametersInto == MoveIntroducedTypeParametersInto.TypeDeclaration;
						ConsolidatedDeclarationPosition location = pos.DeclarationPos;
						// A method-level type parameter goes on the method, unless the option asks
						// for type declarations and the target is a new helper class.
						if (declaration.GetParentMethod() != null) {
							if (moveIntoTypeDeclarations && location == ConsolidatedDeclarationPosition.NewHelperClass)
								AddTypeParameterToTypeDeclaration(i, clonnedDeclaration);
							else
								AddTypeParameterToMethodDeclaration(i, clonnedDeclaration);
						} else {
							// Type-level type parameters are not copied at all when the target is
							// a new root class.
							if (location != ConsolidatedDeclarationPosition.NewRootClass) {
								// For a base-class target, the code finds which argument of the
								// derived type's primary ancestor this type parameter is, and
								// looks up the base type's own parameter at that index.
								if (location == ConsolidatedDeclarationPosition.BaseClass) {
									int ancestorIndex = -1;
									TypeDeclaration parentType = declaration.GetParentTypeDeclaration() as TypeDeclaration;
									if (parentType != null) {
										TypeReferenceExpression baseType = parentType.PrimaryAncestorType;
										if (baseType != null) {
											for (int j = 0; j < baseType.TypeArguments.Count; j++) {
												TypeReferenceExpression typeArgument = baseType.TypeArguments[j];
												if (typeArgument.Name == declaration.Name) {
													ancestorIndex = j;
													break;
												}
											}
										}
										if (ancestorIndex >= 0) {
											ITypeParameter ancestorArgument = GetAncestorTypeParameter(baseType, ancestorIndex);
											if (ancestorArgument != null) {
												// Example: with Derived<T> : Base<T>, the base
												// already declares T, so this reference is skipped.
												// With Derived<X> : Base<X> where Base declares T, X
												// is renamed to T in the declaration.
												if (ancestorArgument.Name == declaration.Name)
													continue;
												// The rename is applied in the declaration at the
												// spot mapped from the selected block, and the loop
												// then goes on to add the type parameter below.
												LanguageElement locationInDecl = _SelectedBlock.GetOriginalElement(typeParamReference) as LanguageElement;
												if (locationInDecl != null) {
													TypeReferenceExpression replacement = new TypeReferenceExpression(ancestorArgument.Name);
													_Result.Declaration.ReplaceElement(locationInDecl, replacement);
												}
											}
										}
									}
								}
								// For a new ancestor class, a reference that lies inside one of
								// the selected block's dependency members, and not inside the
								// block method itself, forces a type-level parameter.
								bool forceTypeDeclaration = false;
								if (location == ConsolidatedDeclarationPosition.NewAncestorClass && IsDependencyTypeParameter(dependencyMembers, typeParamReference))
									forceTypeDeclaration = true;
								// && binds tighter than ||. The option applies only outside
								// existing-class and base-class targets, while
								// forceTypeDeclaration wins on its own.
								if (moveIntoTypeDeclarations
									&& location != ConsolidatedDeclarationPosition.ExistingClass
									&& location != ConsolidatedDeclarationPosition.BaseClass
									|| forceTypeDeclaration)
									AddTypeParameterToTypeDeclaration(i, clonnedDeclaration);
								else
									AddTypeParameterToMethodDeclaration(i, clonnedDeclaration);
							}
						}
					}
				}
			}
			typeParametersWereConsolidated = true;
		}

		/// <summary>
		/// True when the reference is outside the selected block's original method but inside one
		/// of the given dependency members. A null or empty dependency collection gives false.
		/// </summary>
		private bool IsDependencyTypeParameter(IElementCollection dependencyMembers, Expression typeParamReference) {
			if (dependencyMembers == null || dependencyMembers.Count == 0)
				return false;
			// A reference inside the block method belongs to the block itself and is not a
			// dependency.
			bool parentedByBlock = typeParamReference.IsParentedBy(_SelectedBlock.OriginalBlockMethod.ToLanguageElement());
			if (parentedByBlock)
				return false;
			foreach (IElement dependency in dependencyMembers)
				if (typeParamReference.IsParentedBy(dependency.ToLanguageElement()))
					return true;
			return false;
		}

		/// <summary>
		/// Resolves the ancestor type reference and returns its declared type parameter at the
		/// given index. It returns null when the reference or the index is invalid or the type
		/// doesn't resolve.
		/// </summary>
		private ITypeParameter GetAncestorTypeParameter(TypeReferenceExpression ancestorTypeReference, int typeParameterIndexInAncestor) {
			if (ancestorTypeReference == null)
				return null;
			if (typeParameterIndexInAncestor < 0)
				return null;
			ITypeElement baseType = ParserServices.SourceTreeResolver.ResolveExpression(ancestorTypeReference) as ITypeElement;
			if (baseType == null)
				return null;
			ITypeParameterCollection typeParameters = baseType.TypeParameters;
			if (typeParameters != null && typeParameters.Count > typeParameterIndexInAncestor)
				return typeParameters[typeParameterIndexInAncestor];
			return null;
		}
		
		/// <summary>
		/// Needs every block's TypeParameterReferences list to hold the counterpart at this index.
		/// Each block's calling side gets its own reference name as a method type argument.
		/// </summary>
		private void AddTypeParameterToMethodDeclaration(int typeParameterReferenceIndex, TypeParameter typeParameterDeclarationClone) {
			foreach (DuplicateCodeBlock block in TypeParameterReferences.Keys) {
				ExpressionCollection expressions = TypeParameterReferences[block];
				Expression exprReference = expressions[typeParameterReferenceIndex];
				ConsolidationCallingSide callingSide = _Result.GetCallingSideForBlock(block);
				callingSide.MethodDeclarationTypeArguments.Add(new TypeReferenceExpression(exprReference.Name));
			}
			_Result.Declaration.MethodDeclarationTypeParameters.Add(typeParameterDeclarationClone);
		}

		/// <summary>
		/// Works like the method variant, but the argument goes into each calling side's
		/// type-declaration type arguments, and the clone goes into the declaration's type
		/// parameters.
		/// </summary>
		private void AddTypeParameterToTypeDeclaration(int typeParameterReferenceIndex, TypeParameter typeParameterDeclarationClone) {
			foreach (DuplicateCodeBlock block in TypeParameterReferences.Keys) {
				ExpressionCollection expressions = TypeParameterReferences[block];
				Expression exprReference = expressions[typeParameterReferenceIndex];
				ConsolidationCallingSide callingSide = _Result.GetCallingSideForBlock(block);
				callingSide.TypeDeclarationTypeArguments.Add(new TypeReferenceExpression(exprReference.Name));
			}
			_Result.Declaration.TypeDeclarationTypeParameters.Add(typeParameterDeclarationClone);
		}

		/// <summary>
		/// Returns the difference lists of the given blocks in order, plus the selected block's
		/// list. Blocks without an entry are skipped. When the selected block has none, the out
		/// value is null.
		/// </summary>
		private List<ExpressionCollection> GetExpressionsList(List<DuplicateCodeBlock> blocksList, out ExpressionCollection selectedBlockExpressions) {
			selectedBlockExpressions = new ExpressionCollection();
			List<ExpressionCollection> listExpressions = new List<ExpressionCollection>();
			foreach (DuplicateCodeBlock block in blocksList) {
				ExpressionCollection currCollection;
				if (DifferenceExpressions.TryGetValue(block, out currCollection))
					listExpressions.Add(currCollection);
				if (block == _SelectedBlock)
					selectedBlockExpressions = currCollection;
			}
			return listExpressions;
		}

		/// <summary>
		/// Counting the dictionary's values counts keys, so a block that has an empty list still
		/// makes the result true.
		/// </summary>
		private bool HasItems(System.Collections.ICollection valueCollection) {
			return valueCollection != null && valueCollection.Count > 0;
		}

		/// <summary>
		/// Inserts the selected block's recursive calls into the consolidated method, retargeted to
		/// it. Each stored clone, which already carries any extra arguments added during promotion,
		/// has its called name set to the consolidated method name. The clone then replaces the
		/// matching spot in the declaration. It returns false when a call's location cannot be
		/// found.
		/// </summary>
		public bool ConsolidateRecursiveCalls() {
			LanguageElementCollection calls;
			if (!RecursiveCalls.TryGetValue(_SelectedBlock, out calls))
				return true;
			if (calls.Count == 0)
				return true;
			ConsolidationDeclaration declaration = _Result.Declaration;
			Method declarationMethod = declaration.GetMethodDeclaration();
			string methodName = Helper.CleanUpNameFromTextCommands(declaration.MethodName);
			foreach (LanguageElement call in calls) {
				LanguageElement location = DuplicateCodeBlock.GetOriginalElement(declarationMethod, call) as LanguageElement;
				if (location == null)
					return false;
				// When the call has a Source node, the name is set on that node; otherwise it is
				// set on the call itself.
				IWithSource wsNode = call as IWithSource;
				IElementModifier replacementContainer;
				if (wsNode != null && wsNode.Source != null)
					replacementContainer = wsNode.Source as IElementModifier;
				else
					replacementContainer = call;
				replacementContainer.SetName(methodName);
				// The clone replaces the location found in the declaration.
				declaration.ReplaceElement(location, call);
			}
			return true;
		}

		/// <summary>
		/// Consolidates the recorded difference expressions of all blocks. It returns true at once
		/// when no block has any.
		/// </summary>
		public bool ConsolidateDifferenceExpressions() {
			List<DuplicateCodeBlock> blocksList = new List<DuplicateCodeBlock>(DifferenceExpressions.Keys);
			ExpressionCollection selectedBlockExpressions;
			List<ExpressionCollection> listExpressions = GetExpressionsList(blocksList, out selectedBlockExpressions);
			if (listExpressions.Count == 0)
				return true;
			return ConsolidateExpressions(blocksList, listExpressions, selectedBlockExpressions);
		}

		/// <summary>
		/// True when the block has a recorded dependency that
		/// LiteModelUtils.ExtensiveDeclarationsMatch finds equal to the given declaration.
		/// </summary>
		public bool IsDependencyMember(ISourceTreeResolver resolver, DuplicateCodeBlock block, IMemberElement declaration) {
			IElementCollection dependentMembers;
			if (Dependencies.TryGetValue(block, out dependentMembers))
				foreach (IElement dependentMember in dependentMembers) {
					IMemberElement dependencyDeclaration = dependentMember as IMemberElement;
					if (dependencyDeclaration != null && LiteModelUtils.ExtensiveDeclarationsMatch(resolver, declaration, dependencyDeclaration))
						return true;
				}
			return false;
		}

		/// <summary>
		/// A null block gets a new empty collection.
		/// </summary>
		public IElementCollection GetDependencies(DuplicateCodeBlock block) {
			IElementCollection result = new IElementCollection();
			if (block == null)
				return result;
			Dependencies.TryGetValue(block, out result);
			return result;
		}

		/// <summary>
		/// True when a differing method call sits inside a lambda and its qualifier chain reaches a
		/// parameter of that lambda. Moving such a call to the calling side would lose access to
		/// that parameter.
		/// </summary>
		public bool IsUnavailableConsolidationDelegateDeclarations() {
			foreach (KeyValuePair<DuplicateCodeBlock, ExpressionCollection> keyAndValue in DifferenceExpressions)
				foreach (Expression expression in keyAndValue.Value) {
					MethodCallExpression callExpr = expression as MethodCallExpression;
					if (callExpr != null) {
						// The qualifier chain is walked outward from the call's own qualifier.
						// Each link that resolves to a variable is checked against the lambda's
						// parameters.
						LambdaExpression anonimousMethod = callExpr.GetParent(LanguageElementType.LambdaExpression) as LambdaExpression;
						if (anonimousMethod != null)
							for (IHasQualifier callExpression = callExpr.Qualifier as IHasQualifier; callExpression != null; callExpression = callExpression.Qualifier as IHasQualifier) {
								Expression expr = callExpression as Expression;
								if (expr != null) {
									BaseVariable variable = expr.GetDeclaration() as BaseVariable;
									if (variable != null && anonimousMethod.Parameters.Contains(variable))
										return true;
								}
							}
					}
				}
			return false;
		}

		/// <summary>
		/// Names the introduced type parameters T1, T2 and so on, in registration order, and lets
		/// each one rewrite the declaration. It stops with false at the first one that cannot be
		/// introduced, and the earlier ones keep their changes.
		/// </summary>
		internal bool ConsolidateNewTypeParameters(List<DuplicateCodeBlock> blocksList) {
			int typeParameterCounter = 0;
			string typeParameterName = "T";
			foreach (IntroducedTypeParameter introducedTypeParameter in IntroducedTypeParameters)
				if (!introducedTypeParameter.Introduce(blocksList, _Result, _SelectedBlock, GetTypeParameterName(typeParameterName, ++typeParameterCounter)))
					return false;
			return true;
		}

		/// <summary>
		/// Appends the index to the base name, and retries when the selected block already
		/// references a type parameter with that name.
		/// </summary>
		private string GetTypeParameterName(string typeParameterName, int typeParameterNameIndex) {
			string nextTypeParameterName = typeParameterName + typeParameterNameIndex.ToString();
			ExpressionCollection typeParameterReferences;
			if (TypeParameterReferences.TryGetValue(_SelectedBlock, out typeParameterReferences))
				foreach (Expression typeParameterReference in typeParameterReferences) {
					// Example: if the selected block references T1, then GetTypeParameterName("T",
					// 1) retries as GetTypeParameterName("T1", 2) and returns "T12". The caller's
					// counter is unchanged, so the next name is still T2.
					string typeParameterReferenceName = typeParameterReference.Name;
					if (typeParameterReferenceName == nextTypeParameterName)
						return GetTypeParameterName(typeParameterReferenceName, ++typeParameterNameIndex);
				}
			return nextTypeParameterName;
		}

		#endregion Consolidation

		#region Properties

		/// <summary>
		/// Each dictionary property below follows the same pattern: the backing field is created
		/// empty on first access, so callers never see null.
		/// </summary>
		private Dictionary<DuplicateCodeBlock, ExpressionCollection> FieldReferences {
			get {
				if (_FieldReferences == null)
					_FieldReferences = new Dictionary<DuplicateCodeBlock, ExpressionCollection>();
				return _FieldReferences;
			}
		}

		internal Dictionary<DuplicateCodeBlock, IElementCollection> Dependencies {
			get {
				if (_Dependencies == null)
					_Dependencies = new Dictionary<DuplicateCodeBlock, IElementCollection>();
				return _Dependencies;
			}
		}

		private Dictionary<DuplicateCodeBlock, ExpressionCollection> TypeParameterReferences {
			get {
				if (_TypeParameterReferences == null)
					_TypeParameterReferences = new Dictionary<DuplicateCodeBlock, ExpressionCollection>();
				return _TypeParameterReferences;
			}
		}

		private Dictionary<DuplicateCodeBlock, ExpressionCollection> DifferenceExpressions {
			get {
				if (_DifferenceExpressions == null)
					_DifferenceExpressions = new Dictionary<DuplicateCodeBlock, ExpressionCollection>();
				return _DifferenceExpressions;
			}
		}

		private Dictionary<DuplicateCodeBlock, LanguageElementCollection> RecursiveCalls {
			get {
				if (_RecursiveCalls == null)
					_RecursiveCalls = new Dictionary<DuplicateCodeBlock, LanguageElementCollection>();
				return _RecursiveCalls;
			}
		}

		/// <summary>
		/// Holds the groups built by AddIntroducedTypeParameter. Their order sets the T1, T2 naming
		/// in ConsolidateNewTypeParameters.
		/// </summary>
		internal List<IntroducedTypeParameter> IntroducedTypeParameters {
			get {
				if (_IntroducedTypeParameters == null)
					_IntroducedTypeParameters = new List<IntroducedTypeParameter>();
				return _IntroducedTypeParameters;
			}
		}

		/// <summary>
		/// These Has* properties are true when the dictionary has any key, even one whose list is
		/// empty.
		/// </summary>
		public bool HasDependencies {
			get { return HasItems(Dependencies.Values); }
		}

		public bool HasExpressions {
			get { return HasItems(DifferenceExpressions.Values); }
		}

		public bool HasFieldReferences {
			get { return HasItems(FieldReferences.Values); }
		}

		public bool HasRecursiveCalls {
			get { return HasItems(RecursiveCalls.Values); }
		}

		/// <summary>
		/// Uses the same matching test as AddIntroducedTypeParameter, but without changing
		/// anything.
		/// </summary>
		internal bool HasIntroducedTypeParameter(DuplicateCodeBlock firstBlock, IExpression firstExpr, DuplicateCodeBlock secondBlock, IExpression secondExpr) {
			foreach (IntroducedTypeParameter introducedTypeParameter in IntroducedTypeParameters)
				if (introducedTypeParameter.CanAddExpression(firstBlock, firstExpr) && introducedTypeParameter.CanAddExpression(secondBlock, secondExpr))
					return true;
			return false;
		}

		public int NumberOfIntroducedParameters {
			get { return _NumberOfIntroducedParameters; }
		}

		public int NumberOfIntroducedTypeParameters {
			get { return IntroducedTypeParameters.Count; }
		}

		/// <summary>
		/// Selects the block whose expression list marks the declaration locations in
		/// PromoteDifferenceToParameter.
		/// </summary>
		public DuplicateCodeBlock DeclarationBlock {
			get;
			set;
		}

		#endregion

		#region IntroducedTypeParameter

		/// <summary>
		/// One new generic parameter shared by the consolidated method. For each block it keeps the
		/// type expressions that the parameter replaces and the type they resolve to. It also
		/// collects constraints: one class ancestor and any number of interface ancestors, plus
		/// new() and class when usage calls for them.
		/// </summary>
		internal class IntroducedTypeParameter {
			private ITypeElement _PrimaryAncestor;
			private string _Name;
			/// <summary>
			/// Each block's list of the type expressions in that block that the parameter replaces.
			/// </summary>
			private Dictionary<DuplicateCodeBlock, ExpressionCollection> _Expressions = new Dictionary<DuplicateCodeBlock, ExpressionCollection>();
			/// <summary>
			/// Each block's concrete type, fixed by the first expression added for that block. All
			/// later expressions must resolve to the same type.
			/// </summary>
			private Dictionary<DuplicateCodeBlock, IElement> _Types = new Dictionary<DuplicateCodeBlock, IElement>();
			private List<ITypeElement> _Ancestors = new List<ITypeElement>();

			internal IntroducedTypeParameter() { }

			/// <summary>
			/// Checks every block's expressions and rewrites the declaration to use the type
			/// parameter. It returns false when any use cannot be expressed generically.
			/// Calling-side type arguments are added while blocks are checked, and the declaration
			/// is rewritten only after all blocks pass.
			/// </summary>
			internal bool Introduce(List<DuplicateCodeBlock> blocksList, ConsolidationResult result, DuplicateCodeBlock selectedBlock, string typeParameterName) {
				_Name = typeParameterName;
				bool hasNewConstraint = false;
				bool requireClassConstraint = false;

				// expression count in each block
				int expressionCount = -1;

				// Blocks not yet covered are filled from the selected block's expressions first,
				// so every matched block provides a type argument.
				FillMatchedBlocksWithMissingTypeParameters(blocksList, selectedBlock);

				foreach (DuplicateCodeBlock block in _Expressions.Keys) {
					ExpressionCollection expressions = _Expressions[block];
					if (expressionCount == -1)
						expressionCount = expressions.Count;
					// Every block must have the same, non-zero number of expressions.
					if (expressionCount != expressions.Count || expressions.Count == 0)
						return false;

					IElement commonBlockType = _Types[block];

					foreach (Expression statement in expressions) {
						BaseVariable param = statement.GetParent(LanguageElementType.Param) as Param;
						if (param == null)
							param = statement.GetParentStatementOrVariable() as BaseVariable;
						// An expression that is, or sits inside, the declared type of a parameter
						// or variable needs no creation or return handling. Only the exact type
						// reference triggers the check of how the variable is used.
						if (param != null && (statement == param.MemberTypeReference || statement.IsParentedBy(param.MemberTypeReference))) {
							if (statement == param.MemberTypeReference && !ConsolidateParameterReferences(block.NormalizedBlockMethod, param, commonBlockType, ref requireClassConstraint))
								return false;
							continue;
						}

						// Object creation is allowed only without arguments, because it needs the
						// new() constraint. The created type's usage type becomes the class
						// ancestor.
						IObjectCreationExpression createStatement = statement.Parent as IObjectCreationExpression;
						if (createStatement != null) {
							if (createStatement.Arguments != null && createStatement.Arguments.Count > 0)
								return false;
							hasNewConstraint = true;
							IElement objectType = ParserServices.SourceTreeResolver.ResolveExpression(createStatement.ObjectType);
							IElement referenceUsageType = Helper.GetReferenceUsageType(createStatement, objectType);
							if (referenceUsageType != null)
								_PrimaryAncestor = referenceUsageType as ITypeElement;
						}

						// Runs for every expression. GetReturnType looks at the whole collection,
						// so the outcome depends on the block and not on the current expression.
						if (!ConsolidateReturnType(result, typeParameterName, block, expressions))
							return false;
					}

					ConsolidationCallingSide callingSide = result.GetCallingSideForBlock(block);
					// A block's calling side passes its first replaced type expression as the
					// method type argument.
					if (callingSide != null)
						callingSide.MethodDeclarationTypeArguments.Add(expressions[0]);
				}
				// Only the selected block's expressions are replaced with the type parameter name,
				// because the declaration is built from that block.
				ExpressionCollection selectedBlockExpressions = _Expressions[selectedBlock];
				foreach (Expression expressionStatement in selectedBlockExpressions) {
					LanguageElement declarationLocation = DuplicateCodeBlock.GetOriginalElement(selectedBlock.Context, result.Declaration.GetMethodDeclaration(), expressionStatement) as LanguageElement;
					if (declarationLocation != null) {
						TypeReferenceExpression replacement = new TypeReferenceExpression(typeParameterName);
						result.Declaration.ReplaceElement(declarationLocation, replacement);
					}
				}
				// The finished parameter is always added to the method's type parameters.
				TypeParameter typeParameter = CreateTypeParameter(typeParameterName, selectedBlock, hasNewConstraint, requireClassConstraint);
				result.Declaration.MethodDeclarationTypeParameters.Add(typeParameter);
				return true;
			}

			/// <summary>
			/// Gives blocks that have no expressions yet the counterparts of the selected block's
			/// expressions and the selected block's type. Nothing is done when there are no
			/// expressions or when every block already has an entry by count.
			/// </summary>
			private void FillMatchedBlocksWithMissingTypeParameters(List<DuplicateCodeBlock> blocksList, DuplicateCodeBlock selectedBlock) {
				if (blocksList == null || selectedBlock == null)
					return;
				if (blocksList.Count == 0)
					return;
				if (_Expressions.Count == 0)
					return;
				if (blocksList.Count == _Expressions.Count)
					return;
				foreach (DuplicateCodeBlock block in blocksList) {
					ExpressionCollection currBlockExpressions;
					if (!_Expressions.TryGetValue(block, out currBlockExpressions))
						if (_Expressions.TryGetValue(selectedBlock, out currBlockExpressions)) {
							ExpressionCollection newExpressions = new ExpressionCollection();
							foreach (Expression expression in currBlockExpressions) {
								Expression newExpr = CodeDifferences.GetEqualExpression(expression, selectedBlock.NormalizedBlockMethod.CodeChildren, block.NormalizedBlockMethod.CodeChildren);
								if (!newExpressions.Contains(newExpr))
									newExpressions.Add(newExpr);
							}
							_Expressions.Add(block, newExpressions);
							IElement currExprType;
							if (!_Types.TryGetValue(block, out currExprType))
								if (_Types.TryGetValue(selectedBlock, out currExprType))
									_Types.Add(block, currExprType);
						}
				}
			}

			/// <summary>
			/// Builds the type parameter with its constraints in this order: class, the class
			/// ancestor unless it is System.Object, interfaces, then new(). That order follows C#'s
			/// rule that class comes first and new() comes last.
			/// </summary>
			private TypeParameter CreateTypeParameter(string typeParameterName, DuplicateCodeBlock selectedBlock, bool addNewConstraint, bool addClassConstraint) {
				TypeParameter newTypeParameter = new TypeParameter(typeParameterName);
				TypeParameterConstraintCollection constraints = new TypeParameterConstraintCollection();
				if (addClassConstraint)
					constraints.Add(new ClassTypeParameterConstraint(string.Empty, SourceRange.Empty));
				// The selected block's file and start point are passed to the helper that
				// simplifies each constraint's type reference for that location.
				SourceFile doc = selectedBlock.OriginalParent.FirstFile as SourceFile;
				SourcePoint sp = selectedBlock.OriginalRange.Start;
				if (_PrimaryAncestor != null && _PrimaryAncestor.FullName != "System.Object") {
					NamedTypeParameterConstraint primaryAncestorConstraint = CreateTypeParameterConstraint(doc, sp, _PrimaryAncestor);
					constraints.Add(primaryAncestorConstraint);
				}
				foreach (ITypeElement ancestor in _Ancestors) {
					NamedTypeParameterConstraint ancestorConstraint = CreateTypeParameterConstraint(doc, sp, ancestor);
					constraints.Add(ancestorConstraint);
				}
				if (addNewConstraint)
					constraints.Add(new NewTypeParameterConstraint(string.Empty, SourceRange.Empty));
				newTypeParameter.Constraints = constraints;
				return newTypeParameter;
			}

			private NamedTypeParameterConstraint CreateTypeParameterConstraint(SourceFile fileNode, SourcePoint sourcePoint, ITypeElement typeElement) {
				TypeReferenceExpression typeExpression = SourceModelUtils.CreateTypeReferenceExpression(typeElement);
				TypeReferenceExpression simplifiedTypeReference = Helper.GetSimplifiedTypeReference(fileNode, sourcePoint, typeExpression);
				return new NamedTypeParameterConstraint(simplifiedTypeReference);
			}

			/// <summary>
			/// Checks every reference to a parameter or variable whose type is being made generic.
			/// A use whose usage type equals the block's type, or can be added as an ancestor, is
			/// allowed. An upcast to a supertype is allowed when that supertype can become an
			/// ancestor. An identity comparison with anything but null requires the class
			/// constraint. With no references, the result is true.
			/// </summary>
			private bool ConsolidateParameterReferences(IElement scope, BaseVariable parameter, IElement type, ref bool addClassConstraint) {
				IElement parameterType = Helper.ResolveVariableType(parameter);
				IElementCollection expressions = Helper.GetVariableReferences(parameter);
				if (expressions == null || expressions.Count == 0)
					return true;
				foreach (IElement expression in expressions) {
					// When the helper gives a usage type, it must equal the block's common type or
					// be accepted as an ancestor constraint.
					IElement usageType = Helper.GetReferenceUsageType(expression, parameterType);
					if (usageType == null) {
						// A cast of the variable is accepted only when the variable's type is the
						// target type and that target can be added as an ancestor.
						ITypeCastExpression cast = expression.Parent as ITypeCastExpression;
						if (cast != null && cast.Target == expression) {
							ITypeElement destinationType = ParserServices.SourceTreeResolver.ResolveExpression(cast.TypeReference) as ITypeElement;
							if (destinationType == null)
								return false;
							ITypeElement sourceType = parameterType as ITypeElement;
							if (sourceType == null)
								return false;
							if (sourceType.Is(destinationType) && AddAncestor(destinationType))
								continue;
							return false;
						}
						// == or != against the null literal is allowed for any type. Comparing
						// identity with anything else needs a reference type, hence the class
						// constraint.
						IRelationalOperationExpression relationalOp = expression.Parent as IRelationalOperationExpression;
						if (relationalOp != null && (relationalOp.RelationalOperator == RelationalOperator.IdentityInequality || relationalOp.RelationalOperator == RelationalOperator.IdentityEquality)) {
							IPrimitiveExpression nullExpr = (relationalOp.LeftSide == expression ? relationalOp.RightSide : relationalOp.LeftSide) as IPrimitiveExpression;
							if (nullExpr == null || nullExpr.PrimitiveType != PrimitiveType.Null)
								addClassConstraint = true;
						}
					} else if (!TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, usageType, type) && !AddAncestor(usageType as ITypeElement))
						return false;
				}
				return true;
			}

			/// <summary>
			/// Tries to add a constraint type. An interface is added once, and only if Helper.Is
			/// holds for every block's type and the interface. For a class, the first one must
			/// satisfy Helper.Is against every block's type. Later, a class for which
			/// Helper.Is(type, current) holds replaces the current class ancestor. One for which
			/// Helper.Is(current, type) holds is accepted without change, and any other class
			/// fails.
			/// </summary>
			private bool AddAncestor(ITypeElement type) {
				if (type == null)
					return false;
				// Interfaces can be combined freely, so they are kept in a separate list from the
				// single class ancestor.
				if (type is IInterfaceElement) {
					if (_Ancestors.Contains(type))
						return true;
					foreach (DuplicateCodeBlock block in _Types.Keys) {
						if (!Helper.Is(_Types[block], type))
							return false;
					}
					_Ancestors.Add(type);
					return true;
				}
				if (_PrimaryAncestor == null) {
					foreach (DuplicateCodeBlock block in _Types.Keys) {
						if (!Helper.Is(_Types[block], type))
							return false;
					}
					_PrimaryAncestor = type;
					return true;
				}
				// The class ancestor can only become more specific, because a type parameter can
				// have only one class constraint.
				if (Helper.Is(type, _PrimaryAncestor)) {
					_PrimaryAncestor = type;
					return true;
				}
				return Helper.Is(_PrimaryAncestor, type);
			}

			/// <summary>
			/// Applies only when one of the expressions is a method's return type. Every return in
			/// the block's original method must then return a variable or a default literal.
			/// Example: return 0 becomes default(T1), while return 1 makes the result false. A
			/// returned variable's declared type becomes the type parameter. Returns that can't be
			/// mapped into the declaration are left unchanged.
			/// </summary>
			private bool ConsolidateReturnType(ConsolidationResult result, string typeParameterName, DuplicateCodeBlock block, ExpressionCollection expressionCollection) {
				Expression replacement = GetReturnType(expressionCollection);
				if (replacement == null)
					return true;
				LanguageElement methodDeclaration = block.OriginalBlockMethod.ToLanguageElement();
				ElementEnumerable returnStatements = new ElementEnumerable(methodDeclaration, LanguageElementType.Return, true);
				foreach (LanguageElement node in returnStatements) {
					Return ret = node as Return;
					if (ret != null && ret.Expression != null) {
						PrimitiveExpression primExpr = ret.Expression as PrimitiveExpression;
						if (primExpr != null) {
							// Only the default value of a primitive type can be written as
							// default(T) for any T.
							if (!object.Equals(PrimitiveTypeUtils.GetDefaultValue(primExpr.PrimitiveType), primExpr.PrimitiveValue))
								return false;
							LanguageElement originalReturnStatement = DuplicateCodeBlock.GetOriginalElement(result.Declaration.GetMethodDeclaration(), primExpr) as LanguageElement;
							if (originalReturnStatement != null) {
								DefaultValueExpression replacementDefaultValue = new DefaultValueExpression(new TypeReferenceExpression(typeParameterName));
								result.Declaration.ReplaceElement(originalReturnStatement, replacementDefaultValue);
							}
						} else {
							ElementReferenceExpression expr = ret.Expression as ElementReferenceExpression;
							if (expr != null) {
								BaseVariable declaration = ret.Expression.GetDeclaration() as BaseVariable;
								if (declaration != null) {
									// A returned variable must have its declared type changed as
									// well, or the returned value would not match the generic
									// return type.
									if (declaration.MemberTypeReference != null) {
										BaseVariable originalBlockReturnValue = DuplicateCodeBlock.GetOriginalElement(block.Context, result.Declaration.GetMethodDeclaration(), declaration) as BaseVariable;
										if (originalBlockReturnValue != null)
											result.Declaration.ReplaceElement(originalBlockReturnValue.MemberTypeReference, new TypeReferenceExpression(typeParameterName));
									}
								}
							}
						}
					}
				}
				return true;
			}

			/// <summary>
			/// Returns the first expression outside any parameter that is its enclosing method's
			/// return type reference, or null.
			/// </summary>
			private Expression GetReturnType(ExpressionCollection expressionCollection) {
				foreach (Expression expression in expressionCollection) {
					if (expression.GetParent(LanguageElementType.Param) == null) {
						Method ancestorMethod = expression.GetParentMethod();
						if (ancestorMethod != null && ancestorMethod.MemberTypeReference == expression)
							return expression;
					}
				}
				return null;
			}

			private IElement ResolveExpression(IExpression expression) {
				return ParserServices.SourceTreeResolver.ResolveExpression(expression);
			}

			/// <summary>
			/// True when the expression resolves and either the block has no type yet or its type
			/// is equal to the block's type per TypeComparer.
			/// </summary>
			internal bool CanAddExpression(DuplicateCodeBlock block, IExpression expression) {
				IElement exprType = ResolveExpression(expression);
				if (exprType == null)
					return false;
				IElement currBlockType;
				return !_Types.TryGetValue(block, out currBlockType) || TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, currBlockType, exprType);
			}

			/// <summary>
			/// Adds the expression to the block's list, ignoring duplicates.
			/// </summary>
			internal void AddExpression(DuplicateCodeBlock block, IExpression expression) {
				ExpressionCollection newCollection;
				if (!_Expressions.TryGetValue(block, out newCollection)) {
					newCollection = new ExpressionCollection();
					_Expressions.Add(block, newCollection);
				}
				if (!newCollection.Contains(expression))
					newCollection.Add(expression);
				IElement newCollectionType;
				// Only the first expression for a block sets that block's type. Later ones must
				// agree through CanAddExpression, which callers check first.
				if (!_Types.TryGetValue(block, out newCollectionType)) {
					newCollectionType = ResolveExpression(expression);
					_Types.Add(block, newCollectionType);
				}
			}

			internal string Name {
				get { return _Name; }
			}

			internal ITypeElement PrimaryAncestor {
				get { return _PrimaryAncestor; }
			}
		}

		#endregion
	}
}
