// Stand-in for the element tree's members that 008's dead-code searchers call (unused locals, parameters, private
// fields and members): C# 14 extension members and the search flags, worked out from the tree.
using System;
using System.Collections.Specialized;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>What a reference search looks for; the searcher takes it as the most references it needs.</summary>
	[Flags]
	public enum SearchTypeFlags { None = 0, References = 1 }

	public static class DeadCodeMembers {
		static readonly IElementFilter _Constructors = new PredicateElementFilter(element => element is IMethodElement && ((IMethodElement)element).IsConstructor);
		static readonly IElementFilter _Destructors = new PredicateElementFilter(element => element is IMethodElement && ((IMethodElement)element).IsDestructor);

		extension(ElementFilters) {
			public static IElementFilter Constructor { get { return _Constructors; } }
			public static IElementFilter Destructor { get { return _Destructors; } }
		}
		extension(LanguageElementType) {
			/// <summary>The node list of a type's members: the type declaration that holds them.</summary>
			public static LanguageElementType ClassNodeCollection { get { return LanguageElementType.Class; } }
		}

		extension(IElement element) {
			/// <summary>Made by a tool rather than written.</summary>
			public bool IsFakeNode { get { return element is LanguageElement && ((LanguageElement)element).IsFakeNode; } }
			/// <summary>A variable a statement declares in its head (for, foreach, using, catch): it lives in that statement only.</summary>
			public bool IsStatementScopeDeclaration() {
				LanguageElement variable = element as BaseVariable;
				return variable != null && variable.IsDetailNode && variable.Parent is Statement;
			}
		}

		extension(IMemberElement member) {
			/// <summary>The interface members it implements, as written (Implements clauses, explicit implementations).</summary>
			public StringCollection Implements {
				get {
					AccessSpecifiedElement element = member as AccessSpecifiedElement;
					return element == null ? new StringCollection() : element.Implements;
				}
			}
			/// <summary>A C# member that implements an interface member explicitly (its name qualified by the interface).</summary>
			public bool IsExplicitInterfaceMember {
				get {
					LanguageElement element = member as LanguageElement;
					return element != null && element.FileNode != null && SourceFileParser.GetLanguage(element.FileNode.FilePath) == ParserLanguageID.CSharp && member.Implements.Count > 0;
				}
			}
		}

		extension(IMethodElement method) {
			/// <summary>The events a Basic method handles (its Handles clause); the tree keeps none.</summary>
			public IExpressionCollection HandlesExpressions { get { return new ExpressionCollection(); } }
			/// <summary>The constructor the runtime calls to deserialize: (SerializationInfo, StreamingContext).</summary>
			public bool IsSerializationConstructor {
				get {
					Method element = method as Method;
					if (element == null || !element.IsConstructor || element.Parameters.Count != 2)
						return false;
					Param info = element.Parameters[0] as Param;
					Param context = element.Parameters[1] as Param;
					return info != null && context != null && info.MemberTypeReference != null && context.MemberTypeReference != null
						&& info.MemberTypeReference.Name.EndsWith("SerializationInfo", StringComparison.Ordinal) && context.MemberTypeReference.Name.EndsWith("StreamingContext", StringComparison.Ordinal);
				}
			}
			public IPropertyElement ParentProperty { get { return method.Parent as IPropertyElement; } }
		}

		extension(IBaseVariable variable) {
			/// <summary>A local or a parameter (not a field).</summary>
			public bool IsLocal { get { return variable is ILocalDeclaration && !ElementFilters.IsField(variable); } }
			public bool InJavaScript() {
				ISourceFile file = variable.FirstFile;
				return file != null && SourceFileParser.GetLanguage(file.FilePath) == ParserLanguageID.JavaScript;
			}
		}

		extension(ILanguageService service) {
			/// <summary>Whether the language declares types (C# and Basic do, script does not).</summary>
			public bool SupportsTypes(string languageID) {
				return !service.IsJavaScriptLanguage(languageID);
			}
		}

		extension(ReferenceSearcher searcher) {
			/// <summary>The references to the declaration in each of the scopes (the parts of a partial type).</summary>
			public IElementCollection FindLiteReferences(IElementCollection scopes, IElement declaration, int count) {
				IElementCollection result = new IElementCollection();
				foreach (IElement scope in scopes) {
					result.AddRange(searcher.FindLiteReferences(scope, declaration, count < 0 ? count : count - result.Count));
					if (count > 0 && result.Count >= count)
						break;
				}
				return result;
			}
		}

		extension(ProjectSourceModelCache cache) {
			/// <summary>The declarations of the project's file, as last parsed.</summary>
			public IElementCollection GetFileSnapshotList(string fileName) {
				IElementCollection result = new IElementCollection();
				SourceFile file = cache.Project.FindDiskFile(fileName);
				if (file == null)
					return result;
				file.LoadCache();
				foreach (IElement node in file.Nodes)
					result.Add(node);
				return result;
			}
		}
	}
}
