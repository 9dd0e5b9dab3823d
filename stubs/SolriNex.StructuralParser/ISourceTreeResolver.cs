// Stand-in for the add-in's resolver contract: reference and type resolution over the element tree.
using System;
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser {
	public interface ISourceTreeResolver {
		IElement Resolve(IElement element);
		IElement ResolveExpression(IExpression expression);
		IElement ResolveType(IElement element);
		IElement ResolveType(IElement start, string fullTypeName);
		IElement ResolveCoreType(IElement start, string fullTypeName);
		IElement ResolveElementType(IElement element);
		IElement GetDeclaration(IElement element);
		IElement FindFirstDeclaration(IElement element);
		ITypeElement[] ResolveBaseTypes(ITypeElement type);
		ITypeElement[] ResolveAllBaseTypes(ITypeElement type);
		IElement FindLocalDeclaration(IElement reference);
		IElement ResolveSystemDelegateType(IElement start);
		IResolvingCache GetResolvingCache();
		void BeginResolve();
		void EndResolve();
	}

	public interface IResolvingCache {
		void Clear();
	}
}
