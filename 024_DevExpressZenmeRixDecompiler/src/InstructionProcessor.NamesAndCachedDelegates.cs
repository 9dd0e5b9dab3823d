using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Text;
using DevExpress.ZenmeRix.Decompiler.Pdb;
using DevExpress.ZenmeRix.MetaData;
using System.Collections.Generic;
namespace DevExpress.ZenmeRix.Decompiler {
	public partial class InstructionProcessor {
		/// <summary>
		/// Goto elements hold their target in Label, so they take the new name there; any other
		/// element, such as a label, takes it as its Name.
		/// </summary>
		void RenameElements(List<LanguageElement> elements, string name) {
			foreach (LanguageElement e in elements) {
				if (e is Goto)
					(e as Goto).Label = name;
				else
					e.Name = name;
			}
		}
		/// <summary>
		/// Stores a group under an unused key in names. If prefix is taken, the existing group is
		/// renamed and re-keyed as prefix1 and the new one as prefix2. For example, a second
		/// "Label" group yields "Label1" and "Label2".
		/// </summary>
		void CorrectLabelNames(List<LanguageElement> elements, string prefix, Dictionary<string, List<LanguageElement>> names) {
			if (names.ContainsKey(prefix)) {
				RenameElements(elements, prefix + "2");
				names.Add(prefix + "2", elements);
				// Switches to the group already stored under prefix so it can be renamed; its old
				// key is removed before being re-added as prefix1.
				elements = names[prefix];
				RenameElements(elements, prefix + "1");
				names.Remove(prefix);
				names.Add(prefix + "1", elements);
			}
			else {
				// Finds the first free numbered key. If prefix1 is free the bare prefix is used;
				// if prefix1 and prefix2 are taken the result is prefix3.
				int suffix = 1;
				while (names.ContainsKey(prefix + suffix)) suffix++;
				string newName = suffix > 1 ? prefix + suffix : prefix;
				RenameElements(elements, newName);
				names.Add(newName, elements);
			}
		}
		/// <summary>
		/// Groups with no goto hold only labels, and those labels are detached from their parents.
		/// Other groups go to CleanLabels with their label count and a correctLabels map shared
		/// across all groups. Null entries are skipped throughout.
		/// </summary>
		void CleanupGotosAndLabels(Dictionary<string, List<LanguageElement>> gotosAndLabels) {
			Dictionary<string, List<LanguageElement>> correctLabels = new Dictionary<string, List<LanguageElement>>();
			foreach (KeyValuePair<string, List<LanguageElement>> item in gotosAndLabels) {
				bool sameName = true;
				int gotosCount = 0;
				int labelCount = 0;
				for (int i = 0; i < item.Value.Count; i++) {
					LanguageElement element = item.Value[i];
					if (element == null) continue;
					if (element.ElementType == LanguageElementType.Goto) {
						gotosCount++;
						sameName &= element is CorrectGoto;
					}
					if (element.ElementType == LanguageElementType.Label)
						labelCount++;
				}
				if (gotosCount == 0) {
					for (int i = 0; i < item.Value.Count; i++) {
						LanguageElement element = item.Value[i];
						if (element == null) continue;
						element.Parent.RemoveNode(element);
					}
				}
				else {
					CleanLabels(item.Value, labelCount, correctLabels);
				}
			}
		}
		/// <summary>
		/// Walks the tree depth-first. A goto is keyed by its target Label and a label by its Name,
		/// so a jump and its target land in the same list. The walk does not descend into gotos or
		/// labels. Every node is expected to be a LanguageElement.
		/// </summary>
		void RetrieveGotosAndLabels(LanguageElement root, Dictionary<string, List<LanguageElement>> gotosAndLabels) {
			for (int i = 0; i < root.NodeCount; i++) {
				LanguageElement element = root.Nodes[i] as LanguageElement;
				if (element.ElementType == LanguageElementType.Goto) {
					Goto gotoItem = element as Goto;
					if (gotosAndLabels.ContainsKey(gotoItem.Label))
						gotosAndLabels[gotoItem.Label].Add(gotoItem);
					else
						gotosAndLabels.Add(gotoItem.Label, new List<LanguageElement>() { gotoItem });
				}
				else if (element.ElementType == LanguageElementType.Label) {
					Label labelItem = element as Label;
					if (gotosAndLabels.ContainsKey(labelItem.Name))
						gotosAndLabels[labelItem.Name].Add(labelItem);
					else
						gotosAndLabels.Add(labelItem.Name, new List<LanguageElement>() { labelItem });
				}
				else if (element.NodeCount > 0)
					RetrieveGotosAndLabels(element, gotosAndLabels);
			}
		}
		/// <summary>
		/// Returns true only when the member carries the CompilerGenerated attribute and every
		/// reference resolves through _Cache to a field whose type is a delegate. An unresolved
		/// type is resolved first.
		/// </summary>
		bool IsCachedDelegate(IMemberInfo member, ExpressionList refs) {
			if (member == null || !IsAttributeDefined(member, STR_SystemRuntimeCompilerServicesCompilerGenerated))
				return false;
			foreach (Expression item in refs) {
				IFieldInfo field = _Cache.GetDeclaration(item) as IFieldInfo;
				if (field == null)
					return false;
				ITypeInfo type = field.Type;
				if (type == null)
					return false;
				if (type.IsUnresolved)
					type = type.Resolve();
				if (type == null || !type.IsDelegate)
					return false;
			}
			return true;
		}
		/// <summary>
		/// Matches `if (field == null) field = new D(arg);`, where the condition may be a
		/// ValueEqual comparison or an Is check against a null literal. Both the tested and the
		/// assigned reference must be in refs. The arg is returned only when it is an anonymous
		/// method, a lambda or a method reference; any other shape yields null.
		/// </summary>
		Expression RetrieveDelegateCreation(If ifStatement, ExpressionList refs) {
			BinaryOperatorExpression condExpression = ifStatement.Condition as BinaryOperatorExpression;
			if (condExpression == null)
				return null;
			RelationalOperation ro = condExpression as RelationalOperation;
			if (ro != null && ro.RelationalOperator != RelationalOperator.ValueEqual)
				return null;
			Is isOperation = condExpression as Is;
			if (isOperation == null && ro == null)
				return null;
			ElementReferenceExpression elementRef = condExpression.LeftSide as ElementReferenceExpression;
			if (elementRef == null || !refs.Contains(elementRef))
				return null;
			PrimitiveExpression nextToNull = condExpression.RightSide as PrimitiveExpression;
			if (nextToNull == null || nextToNull.PrimitiveValue != null)
				return null;
			// The if body must be exactly one node, and that node must be the assignment.
			Assignment assignment = ifStatement.NodeCount == 1 ? ifStatement.Nodes[0] as Assignment : null;
			if (assignment == null)
				return null;
			elementRef = assignment.LeftSide as ElementReferenceExpression;
			ObjectCreationExpression objectCreation = assignment.Expression as ObjectCreationExpression;
			if (!refs.Contains(elementRef) || objectCreation == null)
				return null;
			LanguageElement argument = objectCreation.ArgumentsCount == 1 ? objectCreation.Arguments[0] : null;
			if (argument != null) {
				if (argument.ElementType == LanguageElementType.AnonymousMethodExpression ||
					argument.ElementType == LanguageElementType.LambdaExpression ||
					argument.ElementType == LanguageElementType.MethodReferenceExpression)
					return argument as DevExpress.SolriNex.StructuralParser.Expression;
			}
			return null;
		}
		/// <summary>
		/// Tries each reference's enclosing If in turn. On the first match, that if is detached
		/// from its parent and from the top-level nodes, and the out parameter keeps it so the
		/// caller can exclude references inside it.
		/// </summary>
		Expression RetrieveDelegateCreation(LanguageElementCollection nodes, ExpressionList refs, out If ifStatement) {
			Expression creationStatement = null;
			ifStatement = null;
			foreach (Expression reference in refs) {
				ifStatement = reference.GetParent(LanguageElementType.If) as If;
				if (ifStatement != null) {
					creationStatement = RetrieveDelegateCreation(ifStatement, refs);
					if (creationStatement != null) {
						if (ifStatement.Parent != null)
							ifStatement.Parent.RemoveNode(ifStatement);
						if (nodes.Contains(ifStatement))
							nodes.Remove(ifStatement);
						return creationStatement;
					}
				}
			}
			return null;
		}
		/// <summary>
		/// Once the guarding if is gone, every reference outside it is replaced in place by the
		/// delegate creation argument. Detail nodes need ReplaceDetailNode; ordinary child nodes
		/// need ReplaceNode.
		/// </summary>
		private void ProcessDelegateInstanceCreation(ExpressionList refs, LanguageElementCollection nodes) {
			If ifStatement;
			Expression creationStatement = RetrieveDelegateCreation(nodes, refs, out ifStatement);
			if (creationStatement == null)
				return;
			foreach (Expression reference in refs) {
				if (!reference.IsParentedBy(ifStatement)) {
					LanguageElement parent = reference.Parent;
					if (parent != null) {
						if (reference.IsDetailNode)
							parent.ReplaceDetailNode(reference, creationStatement);
						else
							parent.ReplaceNode(reference, creationStatement);
					}
				}
			}
		}
		/// <summary>
		/// Many cached references can point to one member, so analyzedMembers makes each member's
		/// references processed once. The reference list must be non-empty and free of nulls. The
		/// same nodes collection is returned after in-place changes.
		/// </summary>
		LanguageElementCollection OptimizeDelegateInitialization(LanguageElementCollection nodes, DeclarationCache cache) {
			List<IMemberInfo> analyzedMembers = new List<IMemberInfo>();
			foreach (LanguageElement item in cache.Keys) {
				ElementReferenceExpression reference = item as ElementReferenceExpression;
				if (reference != null) {
					IMemberInfo member = cache.GetDeclaration(reference) as IMemberInfo;
					if (member != null && !analyzedMembers.Contains(member)) {
						analyzedMembers.Add(member);
						ExpressionList refs = cache.GetReferences(member);
						if (refs != null && refs.Count > 0 && refs.IndexOf(null) < 0 && IsCachedDelegate(member, refs)) {
							this.ProcessDelegateInstanceCreation(refs, nodes);
						}
					}
				}
			}
			return nodes;
		}
		/// <summary>
		/// PDB names come from the assembly only when PDB use is on and AssemblyPath is set. They
		/// are paired with variables by position; a variable beyond the PDB list gets an empty
		/// string, meaning no PDB suggestion.
		/// </summary>
		void RenameLocalVariables() {
			if (_Variables == null || _Variables.Count == 0) return;
			if (LocalVariableReferences == null || LocalVariableReferences.Count == 0) return;
			List<string> variablesNames = null;
			if (UsePDBSymbols && !string.IsNullOrEmpty(AssemblyPath))
			{
				PdbHelper helper = new PdbHelper(AssemblyPath);
				variablesNames = helper.GetLocalVariablesNames(_MethodInfo);
			}
			for (int i = 0; i < _Variables.Count; i++)
			{
				string pdbSuggestion = string.Empty;
				if (variablesNames != null && variablesNames.Count > i)
				{
					pdbSuggestion = variablesNames[i];
				}
				RenameVariable(_Variables[i], pdbSuggestion);
			}
		}
		/// <summary>
		/// Variables without references are left alone unless they are InitializedUnusedVariable.
		/// Suggestions are gathered from usage, then type, then PDB. The winner is made unique
		/// starting at iterator 1, which adds no suffix, and is then written to the variable and to
		/// every reference.
		/// </summary>
		void RenameVariable(Variable variable, string pdbSuggestion) {
			ExpressionList refs = LocalVariableReferences[variable];
			if (refs.Count == 0 && !(variable is InitializedUnusedVariable))
				return;
			List<VariableNameSuggestion> suggestions = GetNameSuggestions(refs);
			AddTypeNameSuggestion(suggestions, variable);
			AddPdbSuggestion(suggestions, pdbSuggestion);
			if (suggestions.Count == 0)
				return;
			VariableNameSuggestion suggestion = ChooseBestSuggestion(suggestions);
			if (suggestion == null || string.IsNullOrEmpty(suggestion.Name))
				return;
			string name = MakeUniqueName(suggestion.Name, 1, variable);
			variable.Name = name;
			for (int i = 0; i < refs.Count; i++) {
				refs[i].Name = name;
			}
		}
		void AddPdbSuggestion(List<VariableNameSuggestion> suggestions, string pdbSuggestion) {
			// Names containing "$" are dropped, since '$' cannot appear in a C# identifier.
			if (!string.IsNullOrEmpty(pdbSuggestion) && !pdbSuggestion.Contains("$")) {
				suggestions.Add(new VariableNameSuggestion(pdbSuggestion, VariableSuggestionType.Pdb));
			}
		}
		/// <summary>
		/// Tokenizes the name with the language helper and checks only the first token's category;
		/// a name producing no tokens is not a keyword.
		/// </summary>
		bool IsKeyword(string name, ITokenCategoryHelper helper) {
			TokenCollection tokens = helper.GetTokens(name);
			if (tokens.Count == 0) return false;
			return helper.GetTokenCategory(tokens[0]) == "Keyword";
		}
		/// <summary>
		/// A fresh helper for _LanguageID is created on every call.
		/// </summary>
		bool IsKeyword(string name) {
			return IsKeyword(name, TokenCategoryHelperFactory.CreateHelper(_LanguageID));
		}
		/// <summary>
		/// On a clash with a field or property of the declaring type, naming restarts in
		/// MakeUniqueName with the next iterator. Otherwise, or when there is no parent type,
		/// tempName is returned unchanged.
		/// </summary>
		string CheckForFieldsAndProperties(ITypeInfo parentType, string tempName, int iterator, Variable variableToRename) {
			if (string.IsNullOrEmpty(tempName) || parentType == null) return tempName;
			for (int i = 0; i < parentType.Fields.Length; i++) {
				string fieldName = parentType.Fields[i].Name;
				if (fieldName == tempName) {
					return MakeUniqueName(tempName, iterator + 1, variableToRename);
				}
			}
			for (int i = 0; i < parentType.Properties.Length; i++) {
				string propertyName = parentType.Properties[i].Name;
				if (propertyName == tempName) {
					return MakeUniqueName(tempName, iterator + 1, variableToRename);
				}
			}
			return tempName;
		}
		/// <summary>
		/// The candidate is newName, with the iterator appended only above 1. Any clash with a
		/// keyword, another variable's current name, a parameter, a field or a property restarts
		/// from the original newName with iterator + 1. For example, "str" beside a parameter named
		/// str becomes "str2".
		/// </summary>
		string MakeUniqueName(string newName, int iterator, Variable variableToRename) {
			string uniqueName = newName;
			if (iterator > 1)
				uniqueName += iterator.ToString();
			if (IsKeyword(uniqueName))
				return MakeUniqueName(newName, iterator + 1, variableToRename);
			for (int i = 0; i < _Variables.Count; i++) {
				Variable variable = _Variables[i];
				if (variable != variableToRename && variable.Name == uniqueName)
					return MakeUniqueName(newName, iterator + 1, variableToRename);
			}
			for (int i = 0; i < _MethodInfo.Parameters.Length; i++) {
				IParameterInfo info = _MethodInfo.Parameters[i];
				if (uniqueName == info.Name)
					return MakeUniqueName(newName, iterator + 1, variableToRename);
			}
			uniqueName = CheckForFieldsAndProperties(_MethodInfo.ParentType, uniqueName, iterator, variableToRename);
			return uniqueName;
		}
		/// <summary>
		/// The suggestion whose type has the larger enum value wins, and ties keep the earlier one.
		/// Later candidates need a non-empty name, but the first entry is the starting point
		/// regardless, so the caller still checks for empty. The list must not be empty.
		/// </summary>
		VariableNameSuggestion ChooseBestSuggestion(List<VariableNameSuggestion> suggestions) {
			VariableNameSuggestion suggestion = suggestions[0];
			for (int i = 1; i < suggestions.Count; i++) {
				if ((int)suggestions[i].Type > (int)suggestion.Type && !string.IsNullOrEmpty(suggestions[i].Name))
					suggestion = suggestions[i];
			}
			return suggestion;
		}
		/// <summary>
		/// Arrays and pointers recurse into their element type and add a suffix, e.g. an int array
		/// gives "intNumArr". Simple system types use fixed short names. Other types drop their
		/// namespace and lower the first letter: "System.Text.StringBuilder" becomes
		/// "stringBuilder". A dot at position 0 is not stripped.
		/// </summary>
		string GetTypeNameSuggestion(TypeReferenceExpression typeReference) {
			string typeName = typeReference.Name;
			if (typeReference.IsArrayType) {
				return GetTypeNameSuggestion(typeReference.BaseType) + "Arr";
			}
			if (typeReference.IsPointerType) {
				return GetTypeNameSuggestion(typeReference.BaseType) + "Ptr";
			}
			if (string.IsNullOrEmpty(typeName)) return string.Empty;
			if (IsSimpleType(typeName))
				return GetSimpleTypeName(typeName);
			int index = typeName.LastIndexOf(".");
			if (index > 0) {
				typeName = typeName.Substring(index + 1);
			}
			typeName = FirstCharToLower(typeName);
			return typeName;
		}
		/// <summary>
		/// An empty type name adds no suggestion.
		/// </summary>
		void AddTypeNameSuggestion(List<VariableNameSuggestion> suggestions, Variable variable) {
			string typeName = GetTypeNameSuggestion(variable.MemberTypeReference);
			if (!string.IsNullOrEmpty(typeName)) {
				suggestions.Add(new VariableNameSuggestion(typeName, VariableSuggestionType.Type));
			}
		}
		/// <summary>
		/// Any type name not listed is returned unchanged.
		/// </summary>
		string GetSimpleTypeName(string typeName) {
			string resultSuggestion = typeName;
			if (typeName == STR_SystemString) resultSuggestion = "str";
			if (typeName == STR_SystemBoolean) resultSuggestion = "flag";
			if (typeName == "System.Int16") resultSuggestion = "shortNum";
			if (typeName == STR_SystemInt32) resultSuggestion = "intNum";
			if (typeName == "System.Int64") resultSuggestion = "longNum";
			if (typeName == "System.Decimal") resultSuggestion = "decimalNum";
			if (typeName == "System.Object") resultSuggestion = "obj";
			if (typeName == "System.Char") resultSuggestion = "ch";
			if (typeName == "System.Double") resultSuggestion = "dblNum";
			if (typeName == "System.Byte") resultSuggestion = "byteNum";
			return resultSuggestion;
		}
		void ReturnSimpleTypeNameSuggestion(string typeName, List<VariableNameSuggestion> suggestions) {
			string resultSuggestion = GetSimpleTypeName(typeName);
			suggestions.Add(new VariableNameSuggestion(resultSuggestion, VariableSuggestionType.Type));
		}
		/// <summary>
		/// Covers the same ten type names that GetSimpleTypeName maps, so the two lists must change
		/// together.
		/// </summary>
		bool IsSimpleType(string typeName) {
			return typeName == STR_SystemString || typeName == STR_SystemInt32 || typeName == "System.Object" || typeName == "System.Char"
																|| typeName == "System.Int16" || typeName == "System.Int64"
																|| typeName == "System.Decimal" || typeName == "System.Double"
																|| typeName == "System.Byte" || typeName == STR_SystemBoolean;
		}
		/// <summary>
		/// Lowercases only the first character using string.ToLower, which follows the current
		/// culture.
		/// </summary>
		string FirstCharToLower(string typeName) {
			if (string.IsNullOrEmpty(typeName)) return typeName;
			string firstChar = typeName.Substring(0, 1);
			firstChar = firstChar.ToLower();
			if (typeName.Length == 1)
				return firstChar;
			return firstChar + typeName.Substring(1);
		}
		/// <summary>
		/// "GetCount" gives "Count", but a bare "Get" is kept. Otherwise a short lowercase prefix
		/// before an underscore is dropped: "m_value" gives "value" and "str_Name" gives "Name". A
		/// name stays unchanged when the underscore is missing, at index 5 or later, or last. The
		/// character just before the underscore is not checked, and a leading underscore is simply
		/// dropped.
		/// </summary>
		string RemovePrefixOrGet(string memberName) {
			if (string.IsNullOrEmpty(memberName)) return memberName;
			int length = memberName.Length;
			if (memberName.StartsWith("Get") && length > 3)
				return memberName.Substring(3);
			int indexOfUnderscore = memberName.IndexOf("_");
			if (indexOfUnderscore >= 5 || indexOfUnderscore == -1 || indexOfUnderscore == length - 1)
				return memberName;
			for (int i = 0; i < indexOfUnderscore - 1; i++) {
				if (!char.IsLower(memberName[i])) return memberName;
			}
			return memberName.Substring(indexOfUnderscore + 1);
		}
		/// <summary>
		/// Combines both steps, e.g. "GetCount" becomes "count".
		/// </summary>
		string GetMemberAssignmentSuggestion(string memberName) {
			memberName = RemovePrefixOrGet(memberName);
			return FirstCharToLower(memberName);
		}
		/// <summary>
		/// Adds at most one suggestion per reference. The checks run in a fixed order: loop
		/// incrementor ("i"), parameter reference (its lowered name), member assignment (a name
		/// derived from the assigned value), and return ("result").
		/// </summary>
		List<VariableNameSuggestion> GetNameSuggestions(ExpressionList references) {
			List<VariableNameSuggestion> suggestions = new List<VariableNameSuggestion>();
			for (int i = 0; i < references.Count; i++) {
				Expression reference = references[i];
				if (IsLoopIterator(reference))
					suggestions.Add(new VariableNameSuggestion("i", VariableSuggestionType.LoopIterator));
				else if (IsMethodCallArgument(reference)) {
					ParameterReferenceExpression parameter = reference as ParameterReferenceExpression;
					if (parameter != null && !string.IsNullOrEmpty(parameter.ParameterName))
						suggestions.Add(new VariableNameSuggestion(FirstCharToLower(parameter.ParameterName), VariableSuggestionType.Argument));
				}
				else if (IsMemberAssignment(reference)) {
					Assignment assignment = reference.Parent as Assignment;
					// IsMemberAssignment has ensured the value is a method call or qualified
					// reference, whose Name supplies the suggestion.
					suggestions.Add(new VariableNameSuggestion(GetMemberAssignmentSuggestion(assignment.Expression.Name), VariableSuggestionType.MemberAssignment));
				}
				else if (IsReturnTarget(reference))
					suggestions.Add(new VariableNameSuggestion("result", VariableSuggestionType.UsageContext));
			}
			return suggestions;
		}
		bool IsReturnTarget(Expression reference) {
			return reference != null && reference.Parent is Return;
		}
		/// <summary>
		/// The reference must be the assignment's target, and the assigned value must be a method
		/// call or a qualified element reference.
		/// </summary>
		bool IsMemberAssignment(Expression reference) {
			Assignment assignment = reference.Parent as Assignment;
			if (assignment == null)
				return false;
			if (assignment.LeftSide != reference)
				return false;
			if (assignment.Expression == null)
				return false;
			return assignment.Expression.ElementType == LanguageElementType.MethodCallExpression || assignment.Expression is QualifiedElementReference;
		}
		/// <summary>
		/// True when the reference sits inside any incrementor of the For returned by GetParent.
		/// </summary>
		bool IsLoopIterator(Expression reference) {
			For forLoop = reference.GetParent(LanguageElementType.For) as For;
			if (forLoop == null || forLoop.Incrementors == null)
				return false;
			for (int i = 0; i < forLoop.Incrementors.Count; i++) {
				LanguageElement incrementor = forLoop.Incrementors[i];
				if (reference.IsParentedBy(incrementor))
					return true;
			}
			return false;
		}
		/// <summary>
		/// Any ParameterReferenceExpression counts as a call argument.
		/// </summary>
		bool IsMethodCallArgument(Expression reference) {
			return reference is ParameterReferenceExpression;
		}
		/// <summary>
		/// Copies every entry into _Cache; a null map adds nothing.
		/// </summary>
		void AddCacheInfo(Dictionary<LanguageElement, IMetaDataInfo> cache) {
			if (cache == null) return;
			foreach (KeyValuePair<LanguageElement, IMetaDataInfo> item in cache) {
				_Cache.Add(item.Key, item.Value);
			}
		}
		void AddPropertyAccessor(IMethodInfo accessorInfo, ParserLanguageID languageID, PropertyAccessor accessor) {
			if (accessorInfo == null || accessor == null) return;
			LanguageElementCollection elements = ProcessInstructions(accessorInfo, languageID);
			elements = OptimizeSyntaxTree(elements);
			if (elements == null) return;
			foreach (LanguageElement element in elements) {
				accessor.AddNode(element);
			}
		}
		/// <summary>
		/// Works the same way as AddPropertyAccessor, but for event accessor methods.
		/// </summary>
		void AddEventMethod(IMethodInfo methodInfo, ParserLanguageID languageID, EventAccessor acessor) {
			if (methodInfo == null || acessor == null) return;
			LanguageElementCollection elements = ProcessInstructions(methodInfo, languageID);
			elements = OptimizeSyntaxTree(elements);
			if (elements == null) return;
			foreach (LanguageElement element in elements) {
				acessor.AddNode(element);
			}
		}
		/// <summary>
		/// The call's qualifier must be a method reference that _Cache resolves. A declaration that
		/// is not an IMethodInfo reaches the final check as null.
		/// </summary>
		internal bool IsThreadingMonitorEnterMethodCall(MethodCall enterCall) {
			if (enterCall == null) return false;
			MethodReferenceExpression methodReference = enterCall.Qualifier as MethodReferenceExpression;
			if (methodReference == null)
				return false;
			object methodInfo = this._Cache.GetDeclaration(methodReference);
			if (methodInfo == null)
				return false;
			return IsThreadingMonitorEnterMethod(methodInfo as IMethodInfo);
		}
		/// <summary>
		/// Yields lazily in depth-first order, each switch before the switches nested inside it.
		/// </summary>
		IEnumerable<Switch> FindSwitch(LanguageElement scope) {
			foreach (LanguageElement element in scope.Nodes) {
				Switch switchStatement = element as Switch;
				if (switchStatement != null)
					yield return switchStatement;
				foreach (Switch childSwitch in FindSwitch(element))
					yield return childSwitch;
			}
		}
		/// <summary>
		/// Steps backward over consecutive Label nodes and returns the index of the first non-label
		/// before them, or -1 if all are labels. A start index outside the list is returned as is.
		/// </summary>
		int SkipLabels(NodeList nodes, int index) {
			while (index >= 0 && index < nodes.Count && (nodes[index] is Label)) {
				index--;
			}
			return index;
		}
	}
}
