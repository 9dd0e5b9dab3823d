using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CSharp;
using DevExpress.SolriNex.StructuralParser.VB;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.Decompiler {
	public static class DecompilerHelper {
		#region MatchInfos

		/// <summary>
		/// The cast yields null when the reference resolves to something other than a method.
		/// </summary>
		static IMethodInfo GetMethodByMethodRef(IMemberRefInfo methodRef, ITypeInfo parentType) {
			return methodRef.GetMemberInfo(parentType) as IMethodInfo;
		}
		static IFieldInfo GetFieldByFieldRef(IMemberRefInfo fieldRef, ITypeInfo parentType) {
			return fieldRef.GetMemberInfo(parentType) as IFieldInfo;
		}

		/// <summary>
		/// Only C# and Basic have token tables here; any other language keeps the full name
		/// unchanged.
		/// </summary>
		static string GetSimpleTypeName(ParserLanguageID languageID, string fullName) {
			if(languageID == ParserLanguageID.CSharp)
				return CSharp20Tokens.Instance.GetSimpleTypeName(fullName);
			if(languageID == ParserLanguageID.Basic)
				return VB90Tokens.Instance.GetSimpleTypeName(fullName);
			return fullName;
		}
		/// <summary>
		/// Acts only on references that are in the cache and mapped to an ITypeInfo; all others are
		/// left untouched.
		/// </summary>
		static void SimplifyTypeReference(TypeReferenceExpression typeReference, ParserLanguageID languageID,
			Dictionary<LanguageElement, IMetaDataInfo> cache) {
			if(typeReference == null)
				return;
			if(!cache.ContainsKey(typeReference))
				return;
			var typeInfo = cache[typeReference] as ITypeInfo;
			if(typeInfo == null)
				return;
			var fullName = typeInfo.FullName;
			var simpleName = GetSimpleTypeName(languageID, fullName);
			// A shortened name replaces the whole reference with a new node built from that name
			// alone, so the old node's base type and type arguments are not visited.
			if(simpleName != fullName) {
				var newTypeReference = new TypeReferenceExpression(simpleName);
				var parent = typeReference.Parent;
				if(parent != null)
					parent.ReplaceChild(typeReference, newTypeReference);
				// The cache is keyed by element, so the entry moves to the replacement node to
				// keep later lookups for it working.
				cache.Remove(typeReference);
				cache.Add(newTypeReference, typeInfo);
			} else {
				// An unshortened reference is descended into, so nested base types and generic
				// arguments get simplified too.
				var baseType = typeReference.BaseType;
				if(baseType != null)
					SimplifyTypeReference(baseType, languageID, cache);
				var typeArguments = typeReference.TypeArguments;
				if(typeArguments != null) {
					foreach(TypeReferenceExpression typeArgument in typeArguments)
						SimplifyTypeReference(typeArgument, languageID, cache);
				}
				// Runs after the type arguments were simplified, so the cloned first argument
				// already carries its short name.
				ConvertToNullableIfNeeded(typeInfo, typeReference, cache);
			}
		}
		/// <summary>
		/// For a Nullable reference with type arguments, drops the cache entry for the reference
		/// and instead maps a clone of its first argument, flagged IsNullable, to the same type
		/// info.
		/// </summary>
		static void ConvertToNullableIfNeeded(ITypeInfo typeInfo, TypeReferenceExpression typeReference, Dictionary<LanguageElement, IMetaDataInfo> cache) {
			if(IsNullableType(typeInfo) && typeReference.TypeArguments.Count > 0) {
				cache.Remove(typeReference);
				var newTypeReference = typeReference.TypeArguments[0].Clone() as TypeReferenceExpression;
				newTypeReference.IsNullable = true;
				if(cache.ContainsKey(newTypeReference))
					cache[newTypeReference] = typeInfo;
				else
					cache.Add(newTypeReference, typeInfo);
			}
		}
		/// <summary>
		/// A null or non-generic type gives false; otherwise the generic definition (the type
		/// itself if it is one) must be named System.Nullable`1, e.g. an instance over int reduces
		/// to that definition and gives true.
		/// </summary>
		internal static bool IsNullableType(ITypeInfo typeInfo) {
			if(typeInfo == null || !typeInfo.IsGeneric)
				return false;
			var genericDefinition = typeInfo.IsGenericDefinition ? typeInfo : typeInfo.GenericDefinition;
			if(genericDefinition == null)
				return false;
			return genericDefinition.FullName == "System.Nullable`1";
		}

		static bool TypesAreEqual(ITypeInfo firstType, ITypeReferenceExpression secondType) {
			if(firstType == null || secondType == null)
				return false;
			// An array reference resolves to System.Array, so arrays are matched by their element types.
			if(firstType.IsArray || secondType.IsArrayType)
				return firstType.IsArray && secondType.IsArrayType && TypesAreEqual(firstType.ElementType, secondType.BaseType);
			// Non-array types must first resolve to the same type by full name before their
			// generic arguments are compared.
			if(!MatchTypes(firstType, secondType))
				return false;
			var firstTypeArguments = firstType.GenericArguments;
			var secondTypeArguments = secondType.TypeArguments;
			// If either side has no argument list, arguments are not compared and the outer match
			// decides; with both lists present, counts must agree and each pair must match
			// recursively.
			if(firstTypeArguments != null && secondTypeArguments != null) {
				if(firstTypeArguments.Length != secondTypeArguments.Count)
					return false;
				for(var i = 0; i < firstTypeArguments.Length; i++) {
					if(!TypesAreEqual(firstTypeArguments[i], secondTypeArguments[i]))
						return false;
				}
			}
			return true;
		}
		/// <summary>
		/// Resolves through the global source tree resolver; anything that does not resolve to a
		/// type element gives null, which later makes the type match fail.
		/// </summary>
		static ITypeElement ResolveType(ITypeReferenceExpression type) {
			return ParserServices.SourceTreeResolver.ResolveExpression(type) as ITypeElement;
		}

		/// <summary>
		/// Parent types must match first; a field reference is then matched by name alone, any
		/// other reference by MethodCorrespondsToMethodRef.
		/// </summary>
		static bool MatchMembers(IMemberInfo firstMember, IMemberRefInfo secondMember) {
			if(firstMember == null || secondMember == null)
				return false;
			if(!MemberRefHelper.MatchTypes(firstMember.ParentType, secondMember.Parent as ITypeInfo))
				return false;
			if(secondMember.Signature is IFieldSignature)
				return firstMember.Name == secondMember.Name;
			return MemberRefHelper.MethodCorrespondsToMethodRef(firstMember as IMethodInfo, secondMember);
		}
		/// <summary>
		/// Two null arrays count as equal, one null as different; otherwise each position must
		/// agree in both name and type, so renaming a parameter breaks the match.
		/// </summary>
		static bool MatchParameters(IParameterInfo[] firstParameters, IParameterInfo[] secondParameters) {
			if(firstParameters == null && secondParameters == null)
				return true;
			if(firstParameters == null || secondParameters == null)
				return false;
			if(firstParameters.Length != secondParameters.Length)
				return false;
			for(var i = 0; i < firstParameters.Length; i++) {
				var firstParameter = firstParameters[i];
				var secondParameter = secondParameters[i];
				if((firstParameter.Name != secondParameter.Name) || (!MemberRefHelper.TypesAreEqual(firstParameter.Type, secondParameter.Type)))
					return false;
			}
			return true;
		}
		/// <summary>
		/// Same positional rule as above, but the element's types are source references checked
		/// through TypesAreEqual.
		/// </summary>
		static bool MatchParameters(IParameterInfo[] parameters, IParameterElementCollection elementParameters) {
			if(parameters == null && elementParameters == null)
				return true;
			if(parameters == null || elementParameters == null)
				return false;
			if(parameters.Length != elementParameters.Count)
				return false;
			for(var i = 0; i < parameters.Length; i++) {
				var parameter = parameters[i];
				var elementParameter = elementParameters[i];
				if((parameter.Name != elementParameter.Name) || (!TypesAreEqual(parameter.Type, elementParameter.Type)))
					return false;
			}
			return true;
		}
		/// <summary>
		/// Events are matched by name and parent type only, without any signature check.
		/// </summary>
		static bool MatchEvents(IEventInfo firstEvent, IEventInfo secondEvent) {
			if(firstEvent == null || secondEvent == null)
				return false;
			return firstEvent.Name == secondEvent.Name && MemberRefHelper.MatchTypes(firstEvent.ParentType, secondEvent.ParentType);
		}
		static bool MatchEvents(IEventInfo eventInfo, IEventElement eventElement) {
			if(eventInfo == null || eventElement == null)
				return false;
			return eventInfo.Name == eventElement.Name && MatchTypes(eventInfo.ParentType, eventElement.ParentType);
		}
		/// <summary>
		/// Parameters are compared as well, so indexers on one type with different parameter lists
		/// stay apart.
		/// </summary>
		static bool MatchProperties(IPropertyInfo firstProperty, IPropertyInfo secondProperty) {
			if(firstProperty == null || secondProperty == null)
				return false;
			return firstProperty.Name == secondProperty.Name && MemberRefHelper.MatchTypes(firstProperty.ParentType, secondProperty.ParentType) &&
				MatchParameters(firstProperty.Parameters, secondProperty.Parameters);
		}
		static bool MatchFields(IFieldInfo firstField, IFieldInfo secondField) {
			if(firstField == null || secondField == null)
				return false;
			return firstField.Name == secondField.Name && MemberRefHelper.MatchTypes(firstField.ParentType, secondField.ParentType);
		}
		/// <summary>
		/// Methods compare signatures rather than parameter names, unlike the method-to-element
		/// matcher further down.
		/// </summary>
		static bool MatchMethods(IMethodInfo firstMethod, IMethodInfo secondMethod) {
			if(firstMethod == null || secondMethod == null)
				return false;
			return firstMethod.Name == secondMethod.Name && MemberRefHelper.MatchTypes(firstMethod.ParentType, secondMethod.ParentType) &&
					  MemberRefHelper.MethodSignaturesAreEqual(firstMethod.Signature, secondMethod.Signature);
		}
		static bool MatchTypes(ITypeInfo type, ITypeReferenceExpression typeReference) {
			return MatchTypes(type, ResolveType(typeReference));
		}

		#endregion

		#region FindInfo

		/// <summary>
		/// Linear scan returning the first match or null; a null target never matches, so a member
		/// of another kind gives null.
		/// </summary>
		static IMetaDataInfo FindMethod(IMethodInfo[] methods, IMethodInfo method) {
			for(var i = 0; i < methods.Length; i++) {
				var item = methods[i];
				if(MatchMethods(item, method))
					return item;
			}
			return null;
		}
		static IMetaDataInfo FindField(IFieldInfo[] fields, IFieldInfo field) {
			for(var i = 0; i < fields.Length; i++) {
				var item = fields[i];
				if(MatchFields(item, field))
					return item;
			}
			return null;
		}
		static IMetaDataInfo FindProperty(IPropertyInfo[] properties, IPropertyInfo property) {
			for(var i = 0; i < properties.Length; i++) {
				var item = properties[i];
				if(MatchProperties(item, property))
					return item;
			}
			return null;
		}
		static IMetaDataInfo FindEvent(IEventInfo[] events, IEventInfo eventInfo) {
			for(var i = 0; i < events.Length; i++) {
				var item = events[i];
				if(MatchEvents(item, eventInfo))
					return item;
			}
			return null;
		}

		/// <summary>
		/// Finds the element's parent type in the module, then searches it by element kind; only
		/// methods, fields and properties can be found, any other element gives null.
		/// </summary>
		static IMetaDataInfo FindInfo(IModuleInfo module, IElement element) {
			if(module == null || element == null)
				return null;
			var parentType = element.ParentType;
			if(parentType == null)
				return null;
			// A type is found by comparing its generic definition's full name, so a generic
			// instance and its definition are treated as the same type.
			var type = module.FindType(info => MatchTypes(info, parentType));
			if(type == null)
				return null;
			var methodElement = element as IMethodElement;
			if(methodElement != null)
				return type.FindMethod(info => MatchMethods(info, methodElement));
			var fieldElement = element as IFieldElement;
			if(fieldElement != null)
				return type.FindField(info => MatchFields(info, fieldElement));
			var propertyElement = element as IPropertyElement;
			if(propertyElement != null)
				return type.FindProperty(info => MatchProperties(info, propertyElement));
			return null;
		}

		#endregion

		#region Decompile

		static LanguageElement Decompile(IMetaDataInfo elementInfo, ParserLanguageID language, string assemblyPath) {
			var processor = new InstructionProcessor { UsePDBSymbols = false, DecompileAnonymousMethods = true };
			var methodInfo = elementInfo as IMethodInfo;
			if(methodInfo != null) 
				return processor.GetMethod(methodInfo, language, assemblyPath);
			var propertyInfo = elementInfo as IPropertyInfo;
			if(propertyInfo != null) 
				return processor.GetProperty(propertyInfo, language, assemblyPath);
			return null;
		}
		#endregion

		/// <summary>
		/// Identical objects match at once; otherwise the kind of the second info picks the
		/// matcher, and a first info of another kind casts to null and makes it return false.
		/// </summary>
		public static bool MatchInfos(IMetaDataInfo firstInfo, IMetaDataInfo secondInfo) {
			if(firstInfo == secondInfo)
				return true;
			var typeInfo = secondInfo as ITypeInfo;
			if(typeInfo != null)
				return MemberRefHelper.MatchTypes(firstInfo as ITypeInfo, typeInfo);
			var methodInfo = secondInfo as IMethodInfo;
			if(methodInfo != null)
				return MatchMethods(firstInfo as IMethodInfo, methodInfo);
			var eventInfo = secondInfo as IEventInfo;
			if(eventInfo != null)
				return MatchEvents(firstInfo as IEventInfo, eventInfo);
			var fieldInfo = secondInfo as IFieldInfo;
			if(fieldInfo != null)
				return MatchFields(firstInfo as IFieldInfo, fieldInfo);
			var propertyInfo = secondInfo as IPropertyInfo;
			if(propertyInfo != null)
				return MatchProperties(firstInfo as IPropertyInfo, propertyInfo);
			var memberRefInfo = secondInfo as IMemberRefInfo;
			if(memberRefInfo != null)
				return MatchMembers(firstInfo as IMemberInfo, memberRefInfo);
			return false;
		}
		/// <summary>
		/// The info's kind picks the matcher; an element of a different kind casts to null and
		/// gives false.
		/// </summary>
		public static bool MatchInfoAndElement(IMetaDataInfo info, IElement element) {
			var typeInfo = info as ITypeInfo;
			if(typeInfo != null)
				return MatchTypes(typeInfo, element as ITypeElement);
			var methodInfo = info as IMethodInfo;
			if(methodInfo != null)
				return MatchMethods(methodInfo, element as IMethodElement);
			var eventInfo = info as IEventInfo;
			if(eventInfo != null)
				return MatchEvents(eventInfo, element as IEventElement);
			var fieldInfo = info as IFieldInfo;
			if(fieldInfo != null)
				return MatchFields(fieldInfo, element as IFieldElement);
			var propertyInfo = info as IPropertyInfo;
			if(propertyInfo != null)
				return MatchProperties(propertyInfo, element as IPropertyElement);
			return false;
		}
		/// <summary>
		/// Tries events, fields, properties and methods in that order; the member's own kind makes
		/// the other searches return null, and when no counterpart exists in the type the given
		/// member itself is returned.
		/// </summary>
		public static IMetaDataInfo FindMemberInType(IMemberInfo memberInfo, ITypeInfo typeInfo) {
			IMetaDataInfo result;
			if((result = FindEvent(typeInfo.Events, memberInfo as IEventInfo)) != null)
				return result;
			if((result = FindField(typeInfo.Fields, memberInfo as IFieldInfo)) != null)
				return result;
			if((result = FindProperty(typeInfo.Properties, memberInfo as IPropertyInfo)) != null)
				return result;
			if((result = FindMethod(typeInfo.Methods, memberInfo as IMethodInfo)) != null)
				return result;
			return memberInfo;
		}
		/// <summary>
		/// Visits every TypeReferenceExpression under the element; a null element or cache makes it
		/// do nothing.
		/// </summary>
		public static void SimplifyTypeReferences(LanguageElement element, ParserLanguageID languageID, Dictionary<LanguageElement, IMetaDataInfo> cache) {
			if(element == null || cache == null)
				return;
			var elements = SourceModelUtils.GetElementEnumerator(element, new ElementTypeFilter(typeof(TypeReferenceExpression)));
			if(elements == null)
				return;
			foreach(TypeReferenceExpression typeRef in elements)
				SimplifyTypeReference(typeRef, languageID, cache);
		}
		public static bool MatchProperties(IPropertyInfo property, IPropertyElement propertyElement) {
			if(property == null || propertyElement == null)
				return false;
			return property.Name == propertyElement.Name && MatchTypes(property.ParentType, propertyElement.ParentType) &&
				MatchParameters(property.Parameters, propertyElement.Parameters);
		}
		public static bool MatchFields(IFieldInfo field, IFieldElement fieldElement) {
			if(field == null || fieldElement == null)
				return false;
			return field.Name == fieldElement.Name && MatchTypes(field.ParentType, fieldElement.ParentType);
		}
		/// <summary>
		/// Compares parameter names and types against the source element, not the compiled
		/// signature.
		/// </summary>
		public static bool MatchMethods(IMethodInfo method, IMethodElement methodElement) {
			if(method == null || methodElement == null)
				return false;
			return method.Name == methodElement.Name && MatchTypes(method.ParentType, methodElement.ParentType) &&
					  MatchParameters(method.Parameters, methodElement.Parameters);
		}
		/// <summary>
		/// Two generic parameters match by name only (T matches any T); a generic instance is
		/// reduced to its definition before the full names are compared.
		/// </summary>
		public static bool MatchTypes(ITypeInfo type, ITypeElement typeElement) {
			if(type == null || typeElement == null)
				return false;
			if(type.IsGenericParameter && typeElement.IsTypeParameter)
				return type.Name == typeElement.Name;
			if(type.IsGeneric && type.GenericDefinition != null)
				type = type.GenericDefinition;
			return type.FullName == typeElement.FullName;
		}

		/// <summary>
		/// File selection is switched on only for this Resolve call, and the old setting comes back
		/// even if Resolve throws.
		/// </summary>
		public static ITypeInfo ResolveType(ITypeInfo type) {
			if(type == null)
				return null;
			var useFileSelectorOld = AssemblyResolver.Instance.UseFileSelector;
			try {
				AssemblyResolver.Instance.UseFileSelector = true;
				return type.Resolve();
			} finally {
				AssemblyResolver.Instance.UseFileSelector = useFileSelectorOld;
			}
		}
		public static IElement DecompileElement(IElement element) {
			return DecompileElement(element, null);
		}
		public static IElement DecompileElement(IElement element, DecompilerCache cache) {
			if(element == null)
				return null;
			element = element.GetGenericTemplateIfNeeded();
			var assemblyPath = element.GetAssemblyFilePath();
			if(string.IsNullOrEmpty(assemblyPath))
				return null;
			var resolveReferenceAssemblyOld = AssemblyResolver.Instance.ResolveReferenceAssembly;
			var useFileSelectorOld = AssemblyResolver.Instance.UseFileSelector;
			try {
				IMetaDataScope scope = null;
				// On a cache miss the assembly is loaded with reference-assembly resolution on and
				// file selection off, and the scope is stored so later calls for the same path
				// skip loading.
				if(cache == null || !cache.Contains(assemblyPath)) {
					AssemblyResolver.Instance.ResolveReferenceAssembly = true;
					AssemblyResolver.Instance.UseFileSelector = false;
					scope = AssemblyResolver.Instance.LoadScopeFromFile(assemblyPath);
					if(cache != null)
						cache.Add(assemblyPath, scope);
				} else
					scope = cache[assemblyPath];
				if(scope == null)
					return null;
				// The scope is fully loaded before its module is searched for the element's parent
				// type.
				scope.ForceLoad();
				var elementInfo = FindInfo(scope.Module, element);
				if(elementInfo == null)
					return null;
				var resultElement = Decompile(elementInfo, ParserLanguageID.Unknown, assemblyPath);
				if(resultElement == null)
					return null;
				var converter = new LiteConverter();
				return converter.ConvertElement(resultElement);
			} finally {
				// Both resolver flags are restored here, including on early returns, on cache hits
				// that never changed them, and on exceptions.
				AssemblyResolver.Instance.ResolveReferenceAssembly = resolveReferenceAssemblyOld;
				AssemblyResolver.Instance.UseFileSelector = useFileSelectorOld;
			}
		}
	}
}
