// Missing own part: resolution of every reference inside a scope (the normalization providers and the consolidation call it).
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A reference and the declaration it stands for.</summary>
	public class ResolvedReference {
		public ResolvedReference(IElement reference, IElement declaration) {
			Reference = reference;
			Declaration = declaration;
		}
		public IElement Reference { get; private set; }
		public IElement Declaration { get; private set; }
	}
	public class ResolvedReferenceCollection : List<ResolvedReference> { }

	/// <summary>Declaration → its references in the scope; a missing declaration gives null.</summary>
	public class DeclarationReferencesMapping {
		readonly Dictionary<IElement, IElementCollection> _Map = new Dictionary<IElement, IElementCollection>();
		public IElementCollection this[IElement declaration] {
			get {
				IElementCollection result;
				return declaration != null && _Map.TryGetValue(declaration, out result) ? result : null;
			}
		}
		internal void Add(IElement declaration, IElement reference) {
			IElementCollection references;
			if (!_Map.TryGetValue(declaration, out references))
				_Map.Add(declaration, references = new IElementCollection());
			references.Add(reference);
		}
	}
	/// <summary>Reference → its declaration; an unresolved reference gives null.</summary>
	public class ReferenceDeclarationMapping {
		readonly Dictionary<IElement, IElement> _Map = new Dictionary<IElement, IElement>();
		public IElement this[IElement reference] {
			get {
				IElement result;
				return reference != null && _Map.TryGetValue(reference, out result) ? result : null;
			}
		}
		internal void Add(IElement reference, IElement declaration) { _Map[reference] = declaration; }
	}

	public class ScopeResolveResult {
		readonly ResolvedReferenceCollection _References = new ResolvedReferenceCollection();
		readonly DeclarationReferencesMapping _DeclarationReferences = new DeclarationReferencesMapping();
		readonly ReferenceDeclarationMapping _ReferenceDeclarations = new ReferenceDeclarationMapping();
		readonly List<IElement> _Declarations = new List<IElement>();

		internal void Add(IElement reference, IElement declaration) {
			_References.Add(new ResolvedReference(reference, declaration));
			_ReferenceDeclarations.Add(reference, declaration);
			if (declaration == null)
				return;
			_DeclarationReferences.Add(declaration, reference);
			if (!_Declarations.Contains(declaration))
				_Declarations.Add(declaration);
		}
		/// <summary>The distinct declarations the scope's references stand for.</summary>
		public IElement[] Declarations { get { return _Declarations.ToArray(); } }
		public ResolvedReferenceCollection References { get { return _References; } }
		public DeclarationReferencesMapping GetDeclarationReferencesMapping() { return _DeclarationReferences; }
		public ReferenceDeclarationMapping GetReferenceDeclarationMapping() { return _ReferenceDeclarations; }
	}

	/// <summary>Resolves the references that baseFilter takes inside a scope.</summary>
	public class ScopeReferencesResolver {
		readonly IElementFilter _BaseFilter;
		readonly ScopeReferencesFlags _Flags;
		public ScopeReferencesResolver(IElementFilter baseFilter, ScopeReferencesFlags flags) {
			_BaseFilter = baseFilter;
			_Flags = flags;
		}
		/// <summary>Resolves every reference the filter takes (all references without one), types and locals included.</summary>
		public ScopeReferencesResolver(IElementFilter baseFilter) : this(baseFilter ?? new ElementTypeFilter(typeof(IReferenceExpression)), ScopeReferencesFlags.ResolveLocals | ScopeReferencesFlags.ResolveTypes) { }
		public ScopeResolveResult Resolve(IElement scope) { return Resolve(scope, false, ParserServices.SourceTreeResolver); }
		/// <summary>
		/// Every reference below scope is resolved; type references only with ResolveTypes, and references to locals
		/// and parameters only with ResolveLocals.
		/// </summary>
		public ScopeResolveResult Resolve(IElement scope, bool languageElementsOnly, ISourceTreeResolver resolver) {
			ScopeResolveResult result = new ScopeResolveResult();
			if (scope == null)
				return result;
			foreach (IElement reference in ElementCollector.Collect(scope, _BaseFilter)) {
				if (!(reference is IReferenceExpression))
					continue;
				bool isType = reference is ITypeReferenceExpression;
				if (isType && (_Flags & ScopeReferencesFlags.ResolveTypes) == 0)
					continue;
				IElement declaration = resolver != null ? resolver.GetDeclaration(reference) : null;
				if (declaration == null && !isType)
					declaration = LocalDeclarations.Find(reference);
				if (declaration is ILocalDeclaration && (_Flags & ScopeReferencesFlags.ResolveLocals) == 0)
					continue;
				if (languageElementsOnly && declaration != null && !(declaration is LanguageElement))
					declaration = null;
				result.Add(reference, declaration);
			}
			return result;
		}
	}
}
