// Missing own part: the other half of SourceTreeResolver (its public resolution calls and the lookups its first half uses).
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public partial class SourceTreeResolver : ISourceTreeResolver {
		IResolvingCache _ResolvingCache;
		int _ResolveDepth;

		public SourceTreeResolver() { }

		public void SetResolvingCache(IResolvingCache cache) { _ResolvingCache = cache; }
		public IResolvingCache GetResolvingCache() { return _ResolvingCache; }
		public void BeginResolve() { _ResolveDepth++; }
		public void EndResolve() {
			if (_ResolveDepth > 0)
				_ResolveDepth--;
		}
		public IElement Resolve(IElement element) { return null; }
		public IElement ResolveExpression(IExpression expression) { return null; }
		public IElement ResolveType(IElement element) { return null; }
		public IElement ResolveType(IElement start, string fullTypeName) { return null; }
		public IElement ResolveCoreType(IElement start, string fullTypeName) { return null; }
		public IElement ResolveElementType(IElement element) { return null; }
		public IElement GetDeclaration(IElement element) { return null; }
		public IElement FindFirstDeclaration(IElement element) { return null; }
		public ITypeElement[] ResolveBaseTypes(ITypeElement type) { return null; }
		public ITypeElement[] ResolveAllBaseTypes(ITypeElement type) { return null; }
	}
}
