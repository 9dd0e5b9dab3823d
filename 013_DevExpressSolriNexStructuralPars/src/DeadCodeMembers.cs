// Missing own part: what 008's dead-code searchers ask of a scope's resolved references and of the generated code
// (C# 14 extension members): the resolver, whether a method is an event handler, whether it is InitializeComponent.
using System;

namespace DevExpress.SolriNex.StructuralParser {
	public static class DeadCodeResolveMembers {
		extension(ScopeResolveResult result) {
			/// <summary>The resolver the scope's references were resolved with.</summary>
			public ISourceTreeResolver Resolver { get { return ParserServices.SourceTreeResolver; } }
			/// <summary>A method the scope uses as a value (subscribed to an event, handed on as a delegate) rather than calls.</summary>
			public bool IsEventHandler(IMethodElement method) {
				IElementCollection references = method == null ? null : result.GetDeclarationReferencesMapping()[method];
				if (references != null)
					foreach (IElement reference in references)
						if (!(reference.Parent is IMethodCallExpression))
							return true;
				return false;
			}
		}
		extension(LiteModelUtils) {
			/// <summary>The designer's generated InitializeComponent, which the designer's code calls.</summary>
			public static bool IsInitializeComponent(IElement element) {
				IMethodElement method = element as IMethodElement;
				return method != null && method.Name == "InitializeComponent" && method.Parameters.Count == 0;
			}
		}
	}
}
