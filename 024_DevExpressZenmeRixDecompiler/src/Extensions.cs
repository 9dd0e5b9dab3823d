/*
 * Extension helpers that link parsed code elements to their assembly files and generic
 * declarations. GetGenericTemplateIfNeeded maps a member of a constructed generic type back to the
 * matching template member. When overloads must be told apart, it substitutes type arguments taken
 * from GetTypeParametersCache.
 */
using DevExpress.SolriNex.StructuralParser;
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Decompiler {
	public static class Extensions {
		/// <summary>
		/// Maps each type parameter name to its activated type, e.g. Pair&lt;int, string&gt; built
		/// from Pair&lt;TKey, TValue&gt; gives TKey to int and TValue to string.
		/// </summary>
		static Dictionary<string, ITypeReferenceExpression> GetTypeParametersCache(IGenericElement genericTemplate) {
			var cache = new Dictionary<string, ITypeReferenceExpression>();
			if(genericTemplate == null)
				return cache;
			var typeParameters = genericTemplate.TypeParameters;
			if(typeParameters == null)
				return cache;
			foreach(ITypeParameter typeParameter in typeParameters) {
				if(typeParameter != null)
					cache.Add(typeParameter.Name, typeParameter.ActivatedType);
			}
			return cache;
		}
		public static string GetAssemblyFilePath(this IElement element) {
			// Only elements from referenced assemblies whose model's assembly is an
			// AssemblyReference have a path; all others yield null.
			if(element == null || !element.InReferencedAssembly)
				return null;
			var model = element.AssemblyModel;
			if(model == null)
				return null;
			var assemblyReference = model.Assembly as AssemblyReference;
			if(assemblyReference == null)
				return null;
			return assemblyReference.FilePath;
		}
		public static IElement GetGenericTemplateIfNeeded(this IElement element) {
			if(element == null)
				return null;
			var generic = element as IGenericElement;
			// A generic instance maps straight to its template, or stays itself if no template is
			// set.
			if(generic != null && generic.IsGeneric)
				return generic.GenericTemplate ?? element;
			var parentGeneric = element.Parent as IGenericElement;
			if(parentGeneric == null || !parentGeneric.IsGeneric)
				return element;
			var parentGenericTemplate = parentGeneric.GenericTemplate;
			if(parentGenericTemplate == null)
				return element;
			var foundElements = LiteModelUtils.FindElements(parentGenericTemplate.Children, element.Name, true);
			if(foundElements == null)
				return element;
			// A single same-named template member needs no signature comparison.
			if(foundElements.Count == 1)
				return foundElements[0];
			var cache = GetTypeParametersCache(parentGenericTemplate);
			foreach(IElement item in foundElements) {
				// Each overload is cloned, reparented under the constructed parent, and has its
				// type-parameter references replaced, e.g. template Add(T) becomes Add(int) under
				// List<int> and matches Add(int); the uncloned item is returned.
				var generictItem = item.Clone() as IGenericElement;
				if(generictItem != null) {
					var itemWithModifier = generictItem as IElementModifier;
					if(itemWithModifier != null)
						itemWithModifier.SetParent(parentGeneric);
					var foundReferences = SourceModelUtils.GetElementEnumerator(generictItem, new ElementTypeFilter(typeof(ITypeReferenceExpression)));
					foreach(var reference in foundReferences) {
						var typeReference = reference as ITypeReferenceExpression;
						if(typeReference != null) {
							var referenceResolved = ParserServices.SourceTreeResolver.ResolveExpression(typeReference) as ITypeElement;
							if(referenceResolved != null && referenceResolved.IsTypeParameter) {
								string name = referenceResolved.Name;
								if(cache.ContainsKey(name)) {
									var referenceWithModifier = typeReference.Parent as IElementModifier;
									if(referenceWithModifier != null) {
										referenceWithModifier.ReplaceChild(typeReference, cache[name]);
									}
								}
							}
						}
					}
					if(LiteModelUtils.DeclarationsMatch(ParserServices.SourceTreeResolver, element, generictItem))
						return item;
				}
			}
			return element;
		}
	}
}
