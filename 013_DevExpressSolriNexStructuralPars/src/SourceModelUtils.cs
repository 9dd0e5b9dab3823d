// Source-model helpers of the add-in framework that need this part's types (resolver, member implementation, conversion modes).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {
	public static class QualifiedExpressionHelper {
		/// <summary>True when the reference and its qualifiers are plain names (no calls, indexers or casts in the chain).</summary>
		public static bool HasCleanReferences(IElement element) {
			for (IElement current = element; current != null; ) {
				IReferenceExpression reference = current as IReferenceExpression;
				if (reference == null)
					return current is IThisReferenceExpression;
				if (reference.Source == null)
					return true;
				current = reference.Source;
			}
			return true;
		}
	}

	public static class SourceModelUtils {
		/// <summary>The name without its metadata arity marks (List`1 gives List, Dictionary`2.KeyCollection gives Dictionary.KeyCollection).</summary>
		/// <summary>The element's parents, the nearest first.</summary>
		public static List<IElement> GetParents(IElement element) {
			List<IElement> result = new List<IElement>();
			for (IElement parent = element == null ? null : element.Parent; parent != null; parent = parent.Parent)
				result.Add(parent);
			return result;
		}
		public static string RemoveSignaturePart(string name) {
			if (string.IsNullOrEmpty(name) || name.IndexOf('`') < 0) return name;
			return System.Text.RegularExpressions.Regex.Replace(name, "`[0-9]+", string.Empty);
		}
		/// <summary>The element type of an array, pointer or nullable type reference.</summary>
		public static ITypeReferenceExpression GetInnerType(ITypeReferenceExpression type) { return type == null ? null : type.BaseType; }
		/// <summary>Whether start's Basic file turns Option Explicit off (names may be used undeclared).</summary>
		public static bool IsExplicitOptionOff(IElement start) {
			if (start == null || !ParserServices.IsInVisualBasic(start))
				return false;
			SourceFile file = start.FirstFile as SourceFile;
			string text = file == null ? null : file.Text;
			if (text == null && file != null && File.Exists(file.FilePath))
				text = File.ReadAllText(file.FilePath);
			return text != null && System.Text.RegularExpressions.Regex.IsMatch(text, @"^\s*Option\s+Explicit\s+Off\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.Multiline);
		}
		/// <summary>global (in global::Name).</summary>
		public static bool IsGlobalReferenceExpression(IReferenceExpression reference) {
			return reference != null && reference.Name == "global" && reference.Source == null;
		}
		public static bool IsArglistExpression(IExpression expression) { return expression != null && expression.Name == "__arglist"; }
		/// <summary>A type reference for a type declaration or a copy of a type reference (fullName: written with its namespace).</summary>
		public static TypeReferenceExpression CreateTypeReferenceExpression(IElement type) { return CreateTypeReferenceExpression(type, false); }
		public static TypeReferenceExpression CreateTypeReferenceExpression(IElement type, bool fullName) {
			if (type == null) return null;
			TypeReferenceExpression reference = type as TypeReferenceExpression;
			if (reference != null) return (TypeReferenceExpression)reference.Clone();
			ITypeReferenceExpression typeReference = type as ITypeReferenceExpression;
			if (typeReference != null) return CSharpTreeBuilder.ParseType(typeReference.FullName);
			ITypeElement typeElement = type as ITypeElement;
			if (typeElement == null) return null;
			TypeReferenceExpression result = CSharpTreeBuilder.ParseType(fullName ? typeElement.FullName : typeElement.Name);
			if (typeElement.IsGeneric)
				foreach (ITypeParameter typeParameter in typeElement.TypeParameters)
					result.AddTypeArgument(new TypeReferenceExpression(typeParameter.Name));
			return result;
		}
		public static TypeReferenceExpression CreateTypeReference(ITypeElement type) { return CreateTypeReferenceExpression(type, true); }
		/// <summary>The type reference written as short as the file's usings allow.</summary>
		public static TypeReferenceExpression SimplifyTypeReference(SourceFile file, TypeReferenceExpression type) {
			if (type == null || file == null) return type;
			string name = type.FullName;
			foreach (LanguageElement element in file.AllDescendants()) {
				NamespaceReference reference = element as NamespaceReference;
				if (reference != null && !reference.IsAlias && name.StartsWith(reference.Name + ".") && name.IndexOf('.', reference.Name.Length + 1) < 0)
					return CSharpTreeBuilder.ParseType(name.Substring(reference.Name.Length + 1));
			}
			return type;
		}
		/// <summary>The nodes of container (at any depth) whose range meets range.</summary>
		public static LanguageElement[] GetNodesAffectedByRange(LanguageElement container, SourceRange range) {
			List<LanguageElement> result = new List<LanguageElement>();
			if (container != null)
				foreach (LanguageElement element in container.AllDescendants())
					if (!element.IsDetailNode && element.Range.IntersectsWith(range))
						result.Add(element);
			return result.ToArray();
		}
		/// <summary>The nodes wholly inside range that have no ancestor among them.</summary>
		public static LanguageElement[] GetRootNodesInsideRange(LanguageElement[] nodes, SourceRange range) {
			List<LanguageElement> inside = new List<LanguageElement>();
			foreach (LanguageElement node in nodes)
				if (range.Contains(node.Range))
					inside.Add(node);
			return inside.FindAll(node => !inside.Exists(other => other != node && node.IsParentedBy(other))).ToArray();
		}
		/// <summary>The constructors of a type (with the base types' ones too when inherited).</summary>
		public static IElementCollection GetConstructors(ITypeElement type, bool inherited) {
			IElementCollection result = new IElementCollection();
			if (type == null) return result;
			foreach (IMemberElement member in type.Members)
				if (member is IMethodElement && ((IMethodElement)member).IsConstructor)
					result.Add(member);
			if (inherited && result.Count == 0)
				foreach (ITypeElement baseType in ParserServices.SourceTreeResolver.ResolveBaseTypes(type) ?? new ITypeElement[0])
					result.AddRange(GetConstructors(baseType, true));
			return result;
		}
		/// <summary>An implementation (override) of an abstract or interface member in type.</summary>
		public static Member ImplementMember(TypeDeclaration type, IMemberElement member, bool isExplicitImplementation, bool isInterfaceMember) {
			return DevExpress.SolriNex.StructuralParser.Helpers.MemberImplementationHelper.ImplementMember(new MemberImplementationArgs {
				ActiveType = type, Member = member, IsExplicitImplementation = isExplicitImplementation, IsInterfaceMember = isInterfaceMember
			});
		}
		/// <summary>True when the member implements a member of an interface of its type.</summary>
		public static bool IsInterfaceImplementedMember(IMemberElement member) {
			IMemberElement interfaceMember;
			return IsInterfaceImplementedMember(member, out interfaceMember);
		}
		public static bool IsInterfaceImplementedMember(IMemberElement member, out IMemberElement interfaceMember) {
			interfaceMember = null;
			ITypeElement type = member == null ? null : member.ParentType;
			if (type == null) return false;
			foreach (ITypeElement baseType in ParserServices.SourceTreeResolver.ResolveAllBaseTypes(type) ?? new ITypeElement[0]) {
				if (!(baseType is IInterfaceElement)) continue;
				foreach (IMemberElement candidate in baseType.Members)
					if (candidate.Name == member.Name && candidate.ElementType == member.ElementType) {
						interfaceMember = candidate;
						return true;
					}
			}
			return false;
		}
		/// <summary>The elements at or below start that the filter takes, in tree order.</summary>
		public static IEnumerable<IElement> GetElementEnumerator(IElement start, IElementFilter filter) {
			return ElementCollector.Collect(start, filter);
		}
		public static IResolvingCache CreateResolvingCache() { return new ResolvingCache(); }
		public static bool IsDesignerFile(SourceFile file) {
			return file != null && file.FilePath.EndsWith(".designer" + Path.GetExtension(file.FilePath), StringComparison.OrdinalIgnoreCase);
		}
		static bool HasExtension(SourceFile file, params string[] extensions) {
			string extension = file == null || file.FilePath == null ? null : Path.GetExtension(file.FilePath);
			foreach (string candidate in extensions)
				if (string.Equals(extension, candidate, StringComparison.OrdinalIgnoreCase))
					return true;
			return false;
		}
		public static bool IsRazorFile(SourceFile file) { return HasExtension(file, ".cshtml", ".vbhtml"); }
		/// <summary>An ASP.NET page, control, master page or Razor view.</summary>
		public static bool IsAspxFile(SourceFile file) { return HasExtension(file, ".aspx", ".ascx", ".master", ".asax", ".cshtml", ".vbhtml"); }
		public static bool IsCssFile(SourceFile file) { return HasExtension(file, ".css"); }
		public static bool IsHtmlFile(SourceFile file) { return HasExtension(file, ".htm", ".html"); }
		public static bool IsXamlFile(SourceFile file) { return HasExtension(file, ".xaml"); }
		public static bool IsXsdFile(SourceFile file) { return HasExtension(file, ".xsd"); }
		public static bool IsResXFile(SourceFile file) { return HasExtension(file, ".resx"); }
		public static bool IsWsdlFile(SourceFile file) { return HasExtension(file, ".wsdl"); }
		public static string GetRazorLanguage(SourceFile file) { return HasExtension(file, ".vbhtml") ? "Basic" : "CSharp"; }
		public static string GetFullName(string scope, string name) { return string.IsNullOrEmpty(scope) ? name : scope + "." + name; }
		/// <summary>Script in an attribute (an event handler attribute, onclick="...").</summary>
		public static bool ContainsJScript(HtmlAttribute attribute) {
			return attribute != null && (attribute.ScriptCode.Count > 0 || (attribute.Name != null && attribute.Name.StartsWith("on", StringComparison.OrdinalIgnoreCase)));
		}
		public static bool IsRunAtServerAttribute(HtmlAttribute attribute) {
			return attribute != null && string.Equals(attribute.Name, "runat", StringComparison.OrdinalIgnoreCase) && string.Equals(attribute.Value, "server", StringComparison.OrdinalIgnoreCase);
		}
		const string XamlNamespace = "http://schemas.microsoft.com/winfx/2006/xaml";
		/// <summary>The prefix the XAML file gives the XAML language namespace (x in xmlns:x="...").</summary>
		public static string GetXamlNamesQualifier(SourceFile file) {
			HtmlElement root = file == null ? null : file.GetFirstCodeChild() as HtmlElement;
			if (root != null)
				foreach (HtmlAttribute attribute in root.Attributes)
					if (attribute.Name.StartsWith("xmlns:", StringComparison.OrdinalIgnoreCase) && attribute.Value == XamlNamespace)
						return attribute.Name.Substring(6);
			return string.Empty;
		}
		public static string GetXamlQualifiedName(string name, string qualifier) { return string.IsNullOrEmpty(qualifier) ? name : qualifier + ":" + name; }
		public static string GetXamlQualifierFromName(HtmlElement element) {
			int colon = element == null || element.Name == null ? -1 : element.Name.IndexOf(':');
			return colon < 0 ? string.Empty : element.Name.Substring(0, colon);
		}
		public static string GetXamlNameWithoutQualifier(HtmlElement element) {
			if (element == null || element.Name == null)
				return string.Empty;
			return element.Name.Substring(element.Name.IndexOf(':') + 1);
		}
		public static string GetRootNamespaceName(IElement project) {
			IProjectElement projectElement = project as IProjectElement;
			return projectElement == null ? null : projectElement.RootNamespace;
		}
		static HtmlElement GetPageDirective(SourceFile file) {
			foreach (HtmlElement directive in new ElementEnumerable(file, LanguageElementType.AspxPageDirective, false))
				return directive;
			return null;
		}
		/// <summary>The class of a page: its Page directive's ClassName; with a code file, the code file's class (Inherits);
		/// else the one ASP.NET makes (ASP.default_aspx).</summary>
		public static string GetAspxPageClassName(SourceFile file) {
			HtmlElement page = GetPageDirective(file);
			HtmlAttribute name = page == null ? null : page.Attributes["ClassName"] ?? (AspxHasNoCodeFile(file) ? null : page.Attributes["Inherits"]);
			if (name != null && !string.IsNullOrEmpty(name.Value))
				return name.Value;
			return "ASP." + Path.GetFileName(file.FilePath).Replace('.', '_').ToLowerInvariant();
		}
		/// <summary>A page with no code file (no CodeFile or CodeBehind in its Page directive).</summary>
		public static bool AspxHasNoCodeFile(SourceFile file) {
			HtmlElement page = GetPageDirective(file);
			return page == null || (page.Attributes["CodeFile"] == null && page.Attributes["CodeBehind"] == null);
		}
		/// <summary>The namespace of the dotted name as nested namespaces, the outermost put in list; returns the innermost.</summary>
		public static Namespace RequestNamespace(LanguageElementCollection list, string name) {
			Namespace outer = null, inner = null;
			foreach (string part in (name ?? string.Empty).Split('.')) {
				Namespace ns = new Namespace(part);
				if (inner == null)
					outer = ns;
				else
					inner.AddNode(ns);
				inner = ns;
			}
			if (outer != null && list != null)
				list.Add(outer);
			return inner;
		}
		public static bool IsJavaScriptFile(SourceFile file) {
			return file != null && string.Equals(Path.GetExtension(file.FilePath), ".js", StringComparison.OrdinalIgnoreCase);
		}
		/// <summary>True when a binary expression of op may stand without parentheses as an operand of parensOp with the same meaning (both associative and of one family).</summary>
		public static bool IsCompatibleBinaryOperator(BinaryOperatorType op, BinaryOperatorType parensOp) {
			if (op == parensOp)
				return op == BinaryOperatorType.Add || op == BinaryOperatorType.Multiply || op == BinaryOperatorType.BitwiseAnd ||
					op == BinaryOperatorType.BitwiseOr || op == BinaryOperatorType.ExclusiveOr || op == BinaryOperatorType.BooleanAnd ||
					op == BinaryOperatorType.BooleanOr || op == BinaryOperatorType.LogicalOr || op == BinaryOperatorType.LogicalAnd;
			return (op == BinaryOperatorType.Add && parensOp == BinaryOperatorType.Subtract);
		}
	}

	public static class LiteModelUtils {
		/// <summary>The namespace element of the full name among the collector's namespace trees, made (with its parents) when missing.</summary>
		internal static LiteMetaDataNamespaceElement RequestMetaDataNamespace(LiteElementCollection collector, string fullName) {
			string[] parts = string.IsNullOrEmpty(fullName) ? new[] { string.Empty } : fullName.Split('.');
			LiteMetaDataNamespaceElement result = null;
			foreach (string part in parts) {
				IEnumerable children = result == null ? (IEnumerable)collector : result.Namespaces;
				LiteMetaDataNamespaceElement found = null;
				foreach (object child in children)
					if (child is LiteMetaDataNamespaceElement && ((LiteMetaDataNamespaceElement)child).Name == part)
						found = (LiteMetaDataNamespaceElement)child;
				if (found == null) {
					found = new LiteMetaDataNamespaceElement(part);
					if (result == null)
						collector.Add(found);
					else
						result.AddChild(found);
				}
				result = found;
			}
			return result;
		}
		/// <summary>The namespace element of the full name in the collector's namespace trees, or null.</summary>
		static INamespaceElement FindNamespace(IEnumerable elements, string fullName) {
			foreach (object element in elements) {
				INamespaceElement space = element as INamespaceElement;
				if (space == null)
					continue;
				if ((space.FullName ?? string.Empty) == (fullName ?? string.Empty))
					return space;
				INamespaceElement nested = FindNamespace(space.Namespaces, fullName);
				if (nested != null)
					return nested;
			}
			return null;
		}
		/// <summary>Puts a type built from metadata into its namespace among the collector's namespaces (the namespace must be there).</summary>
		internal static void PlaceElementToCollector(IElementCollection collector, string nameSpace, LiteElement element) {
			LiteElement space = FindNamespace(collector, nameSpace) as LiteElement;
			if (space != null)
				space.AddChild(element);
		}
		/// <summary>The type of the full name in the collector's namespaces (nested types included), or null.</summary>
		internal static IElement FindElementByFullName(IElementCollection collector, string fullName, bool searchNestedTypes) {
			foreach (IElement element in collector) {
				IElement found = FindTypeByFullName(element, fullName, searchNestedTypes);
				if (found != null)
					return found;
			}
			return null;
		}
		static IElement FindTypeByFullName(IElement scope, string fullName, bool searchNestedTypes) {
			if (scope is ITypeElement && scope.FullName == fullName)
				return scope;
			if (!(scope is INamespaceElement) && !(searchNestedTypes && scope is ITypeElement))
				return null;
			foreach (IElement child in scope.AllChildren) {
				IElement found = FindTypeByFullName(child, fullName, searchNestedTypes);
				if (found != null)
					return found;
			}
			return null;
		}
		/// <summary>Whether the names match, compared as the first element's language does (case-insensitive in Basic).</summary>
		public static bool NamesMatch(IElement first, IElement second) {
			return NamesMatch(first, second, first == null || ParserServices.IsCaseSensitiveLanguage(first));
		}
		public static bool NamesMatch(IElement first, IElement second, bool caseSensitive) {
			if (first == null || second == null) return false;
			return string.Equals(first.Name, second.Name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase);
		}
		/// <summary>The elements of the list with the name (compared as the flag says).</summary>
		public static IElementCollection FindElements(IElementCollection elements, string name, bool caseSensitive) {
			IElementCollection result = new IElementCollection();
			if (elements != null)
				foreach (IElement element in elements)
					if (element != null && string.Equals(element.Name, name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase))
						result.Add(element);
			return result;
		}
		/// <summary>True for declarations of one kind, name and signature (overloads told apart by their parameters' types).</summary>
		public static bool DeclarationsMatch(ISourceTreeResolver resolver, IElement first, IElement second) {
			if (first == null || second == null) return false;
			if (first == second) return true;
			if (first.ElementType != second.ElementType || !NamesMatch(first, second)) return false;
			return !(first is IWithParameters && second is IWithParameters) || SignatureHelper.SignaturesMatch(resolver, (IWithParameters)first, (IWithParameters)second);
		}
		/// <summary>True for the same declaration, or for members of one name and signature in types of one full name (a declaration and its copy).</summary>
		public static bool ExtensiveDeclarationsMatch(ISourceTreeResolver resolver, IElement first, IElement second) {
			if (first == null || second == null) return false;
			if (first == second) return true;
			if (first.ElementType != second.ElementType || first.Name != second.Name) return false;
			if (first is IWithParameters && second is IWithParameters && !SignatureHelper.SignaturesMatch(resolver, (IWithParameters)first, (IWithParameters)second))
				return false;
			ITypeElement firstType = first as ITypeElement ?? first.ParentType, secondType = second as ITypeElement ?? second.ParentType;
			return firstType != null && secondType != null && firstType.FullName == secondType.FullName;
		}
		public static IElementCollection GetConstructorsFromType(ISourceTreeResolver resolver, ITypeElement type) { return SourceModelUtils.GetConstructors(type, false); }
		/// <summary>The constructor without parameters, if the type declares one.</summary>
		public static IElement GetDefaultConstructor(ISourceTreeResolver resolver, ITypeElement type) {
			foreach (IMethodElement constructor in GetConstructorsFromType(resolver, type))
				if (constructor.Parameters == null || constructor.Parameters.Count == 0)
					return constructor;
			return null;
		}
		/// <summary>Lets the visitor visit each element of the list.</summary>
		public static bool IsCssClassHtmlAttribute(IElement element) { return element is HtmlAttribute && string.Equals(element.Name, "class", StringComparison.OrdinalIgnoreCase); }
		public static bool IsIdHtmlAttribute(IElement element) { return element is HtmlAttribute && string.Equals(element.Name, "id", StringComparison.OrdinalIgnoreCase); }
		/// <summary>A script that is JavaScript: its type or language says so, or it names none and is not server code.</summary>
		public static bool ContainsJavaScriptAttribute(HtmlScriptDefinition script) {
			if (script == null || script.Attributes["runat"] != null)
				return false;
			HtmlAttribute type = script.Attributes["type"] ?? script.Attributes["language"];
			return type == null || type.Value.IndexOf("javascript", StringComparison.OrdinalIgnoreCase) >= 0 || type.Value.IndexOf("jscript", StringComparison.OrdinalIgnoreCase) >= 0;
		}
		public static bool IsCaseSensitive(IElement element) { return element == null || ParserServices.IsCaseSensitiveLanguage(element); }
		/// <summary>An element's own part of a dotted signature: its name, with type arguments where it has them (List&lt;T&gt;).</summary>
		public static string GetSignaturePart(IElement element) {
			if (element == null)
				return string.Empty;
			LiteExpression lite = element as LiteExpression;
			if (lite != null)
				return lite.GetSignaturePart();
			IGenericExpression generic = element as IGenericExpression;
			ITypeReferenceExpression type = element as ITypeReferenceExpression;
			ITypeReferenceExpressionCollection arguments = type != null ? type.TypeArguments : generic != null ? generic.TypeArguments : null;
			if (arguments == null || arguments.Count == 0)
				return element.Name;
			List<string> names = new List<string>();
			foreach (ITypeReferenceExpression argument in arguments)
				names.Add(argument.FullSignature);
			return element.Name + "<" + string.Join(",", names) + ">";
		}
		/// <summary>A compact reference to the type (by its full name).</summary>
		public static ITypeReferenceExpression CreateTypeReferenceExpression(IElement type) {
			return type == null ? null : new LiteSimpleTypeReferenceExpression(type.FullName);
		}
		/// <summary>The members named name of the type itself.</summary>
		public static IElementCollection FindMembers(ITypeElement type, string name, bool caseSensitive) {
			IElementCollection result = new IElementCollection();
			if (type != null)
				foreach (IMemberElement member in type.Members)
					if (string.Equals(member.Name, name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase))
						result.Add(member);
			return result;
		}
		/// <summary>The type or nested namespace named name in the namespace (recursive: in its nested namespaces too).</summary>
		public static IElement FindTypeOrNamespace(INamespaceElement ns, string name, bool recursive, bool caseSensitive) {
			if (ns == null)
				return null;
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			if (ns.Types != null)
				foreach (ITypeElement type in ns.Types)
					if (string.Equals(type.Name, name, comparison))
						return type;
			if (ns.Namespaces != null)
				foreach (INamespaceElement nested in ns.Namespaces) {
					string nestedName = nested.Name;
					if (string.Equals(nestedName, name, comparison) || string.Equals(nested.FullName, GetFullName(ns.FullName, name), comparison))
						return nested;
					IElement found = recursive ? FindTypeOrNamespace(nested, name, true, caseSensitive) : null;
					if (found != null)
						return found;
				}
			return null;
		}
		static string GetFullName(string scope, string name) { return string.IsNullOrEmpty(scope) ? name : scope + "." + name; }
		/// <summary>The delegate type of an event.</summary>
		public static ITypeReferenceExpression GetEventType(IEventElement eventElement) { return eventElement == null ? null : eventElement.MemberTypeReference; }
		/// <summary>A reference inside a XAML file (an event handler named in markup).</summary>
		public static bool IsXamlElementReference(IExpression expression) {
			ISourceFile file = expression == null ? null : expression.FirstFile;
			return file != null && file.FilePath != null && file.FilePath.EndsWith(".xaml", StringComparison.OrdinalIgnoreCase);
		}
		/// <summary>A member access on a value of type Object in Basic, bound only at run time.</summary>
		public static bool IsLateBindingReference(ISourceTreeResolver resolver, IExpression expression) {
			if (resolver == null || expression == null || !ParserServices.IsInVisualBasic(expression))
				return false;
			IWithSource withSource = expression as IWithSource;
			IElement sourceType = withSource == null || withSource.Source == null ? null : resolver.ResolveExpression(withSource.Source);
			return sourceType != null && sourceType.FullName == "System.Object";
		}
		/// <summary>The argument when it names a method without calling it (a method group, as in list.ForEach(Print)); else null.</summary>
		public static IExpression GetMethodGroupReference(IExpression argument) {
			if (argument is IMethodReferenceExpression)
				return argument;
			IElementReferenceExpression reference = argument as IElementReferenceExpression;
			if (reference == null || ParserServices.SourceTreeResolver == null)
				return null;
			return ParserServices.SourceTreeResolver.GetDeclaration(reference) is IMethodElement ? reference : null;
		}
		#region descendants and members of compact types
		public static ITypeElement[] GetDescendants(ITypeElement type) { return GetDescendants(ParserServices.SourceTreeResolver, type, null); }
		public static ITypeElement[] GetDescendants(ITypeElement type, IElement scope) { return GetDescendants(ParserServices.SourceTreeResolver, type, scope); }
		public static ITypeElement[] GetDescendants(ISourceTreeResolver resolver, ITypeElement type) { return GetDescendants(resolver, type, null); }
		/// <summary>The types in scope (the type's solution when none is given) that name type as a direct base.</summary>
		public static ITypeElement[] GetDescendants(ISourceTreeResolver resolver, ITypeElement type, IElement scope) {
			List<ITypeElement> result = new List<ITypeElement>();
			if (type == null || resolver == null)
				return result.ToArray();
			IElement root = scope ?? (IElement)type.Solution;
			if (root == null)
				for (root = type; root.Parent != null; root = root.Parent) { }
			foreach (IElement element in ElementCollector.Collect(root, new ElementTypeFilter(typeof(ITypeElement)))) {
				ITypeElement candidate = element as ITypeElement;
				if (candidate == null || candidate == type || candidate is ITypeParameter)
					continue;
				ITypeElement[] bases = resolver.ResolveBaseTypes(candidate);
				if (bases != null && Array.IndexOf(bases, type) >= 0 && !result.Contains(candidate))
					result.Add(candidate);
			}
			return result.ToArray();
		}
		public static ITypeElement[] GetAllDescendants(ITypeElement type) { return GetAllDescendants(ParserServices.SourceTreeResolver, type, null); }
		public static ITypeElement[] GetAllDescendants(ITypeElement type, IElement scope) { return GetAllDescendants(ParserServices.SourceTreeResolver, type, scope); }
		public static ITypeElement[] GetAllDescendants(ISourceTreeResolver resolver, ITypeElement type) { return GetAllDescendants(resolver, type, null); }
		/// <summary>The descendants at any depth, nearest first.</summary>
		public static ITypeElement[] GetAllDescendants(ISourceTreeResolver resolver, ITypeElement type, IElement scope) {
			List<ITypeElement> result = new List<ITypeElement>();
			Queue<ITypeElement> queue = new Queue<ITypeElement>();
			queue.Enqueue(type);
			while (queue.Count > 0)
				foreach (ITypeElement descendant in GetDescendants(resolver, queue.Dequeue(), scope))
					if (descendant != type && !result.Contains(descendant)) {
						result.Add(descendant);
						queue.Enqueue(descendant);
					}
			return result.ToArray();
		}
		public static IMemberElement FindMember(ITypeElement type, string name, IElementFilter filter, bool searchInAncestors) {
			IMemberElementCollection members = FindMembers(type, name, filter, searchInAncestors);
			return members.Count == 0 ? null : members[0];
		}
		public static IMemberElementCollection FindMembers(ITypeElement type, string name, IElementFilter filter, bool searchInAncestors) {
			return FindMembers(ParserServices.SourceTreeResolver, type, name, filter, searchInAncestors);
		}
		/// <summary>The members named name that the filter takes: the type's own, then (when asked) its base types', nearest first.</summary>
		public static IMemberElementCollection FindMembers(ISourceTreeResolver resolver, ITypeElement type, string name, IElementFilter filter, bool searchInAncestors) {
			LiteMemberElementCollection result = new LiteMemberElementCollection();
			if (type == null)
				return result;
			bool caseSensitive = ParserServices.IsCaseSensitiveLanguage(type);
			List<ITypeElement> types = new List<ITypeElement> { type };
			if (searchInAncestors && resolver != null)
				types.AddRange(resolver.ResolveAllBaseTypes(type) ?? new ITypeElement[0]);
			foreach (ITypeElement current in types)
				foreach (IMemberElement member in current.Members)
					if (member != null && string.Equals(member.Name, name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase)
						&& (filter == null || filter.Apply(member)))
						result.Add(member);
			return result;
		}
		#endregion
		/// <summary>Hands each element of the list to the visitor.</summary>
		public static void VisitNodeList(IEnumerable elements, IElementVisitor visitor) {
			if (elements == null || visitor == null) return;
			foreach (IElement element in elements)
				visitor.Visit(element);
		}
		static ICssSelector Find(ICssSelector selector, CssSelectorType type) {
			for (ICssSelector current = selector; current != null; current = current.ChildSelector)
				if (current.SelectorType == type)
					return current;
			return null;
		}
		/// <summary>The class name of the selector's chain (".a" in "div.a"), or null.</summary>
		public static string GetCssClassSelectorName(ICssSelector selector) {
			ICssSelector result = Find(selector, CssSelectorType.ClassName);
			return result == null ? null : result.Name;
		}
		/// <summary>The id of the selector's chain ("#a" in "div#a"), or null.</summary>
		public static string GetCssHashSelectorName(ICssSelector selector) {
			ICssSelector result = Find(selector, CssSelectorType.Hash);
			return result == null ? null : result.Name;
		}
		/// <summary>The element name of the selector's chain ("div" in "div.a"), or an empty string.</summary>
		public static string GetCssNameSelectorName(ICssSelector selector) {
			ICssSelector result = Find(selector, CssSelectorType.Element);
			return result == null ? string.Empty : result.Name;
		}
		/// <summary>True for a variable declared in a statement's header (for, foreach, using, catch), whose scope is that statement.</summary>
		public static bool IsStatementScopeDeclaration(IElement element) {
			if (element == null || !(element is IBaseVariable) || element.Parent == null || !(element.Parent is IStatement))
				return false;
			foreach (IElement detail in element.Parent.DetailNodes)
				if (detail == element)
					return true;
			return false;
		}
		/// <summary>True for an element of a JavaScript file or of a script block of a page.</summary>
		public static bool InJavaScript(IElement element) {
			if (element == null) return false;
			for (IElement parent = element; parent != null; parent = parent.Parent)
				if (parent is IHtmlScriptDefinition)
					return true;
			ISourceFile file = element.FirstFile;
			return file != null && string.Equals(Path.GetExtension(file.FilePath), ".js", StringComparison.OrdinalIgnoreCase);
		}
		/// <summary>The element that stands for element in its project's current tree.</summary>
		public static IElement FindElementInSnapshotStructure(IElement element) {
			ProjectElement project = element == null ? null : element.Project as ProjectElement;
			return project == null ? element : project.SourceModel.FindElementInSnapshotStructure(element);
		}
		/// <summary>The master page of an ASP.NET file, if it names one that is loaded.</summary>
		public static ISourceFile GetMasterPageFile(ISourceFile file) {
			IAspSourceFile aspFile = file as IAspSourceFile;
			return aspFile == null ? null : aspFile.MasterPageFile;
		}
	}

}

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	public static class TypeComparer {
		/// <summary>True when type derives (directly or not) from baseType.</summary>
		public static bool TypeIsDerivedFrom(ISourceTreeResolver resolver, ITypeElement type, ITypeElement baseType) {
			if (type == null || baseType == null || resolver == null) return false;
			foreach (ITypeElement ancestor in resolver.ResolveAllBaseTypes(type) ?? new ITypeElement[0])
				if (ancestor == baseType || ancestor.FullName == baseType.FullName)
					return true;
			return false;
		}
		static readonly string[] _NumericWidening = { "System.SByte", "System.Byte", "System.Int16", "System.UInt16", "System.Int32", "System.UInt32", "System.Int64", "System.UInt64", "System.Single", "System.Double", "System.Decimal" };
		/// <summary>True when a value of from converts to to without a cast: the same type, a base type, or a wider number.</summary>
		public static bool HasImplicitConversion(ISourceTreeResolver resolver, IElement from, IElement to) {
			if (from == null || to == null) return false;
			if (TypesAreEqual(resolver, from, to) || to.FullName == "System.Object") return true;
			ITypeElement fromType = from as ITypeElement, toType = to as ITypeElement;
			if (fromType != null && toType != null && TypeIsDerivedFrom(resolver, fromType, toType)) return true;
			int fromIndex = Array.IndexOf(_NumericWidening, from.FullName), toIndex = Array.IndexOf(_NumericWidening, to.FullName);
			return fromIndex >= 0 && toIndex > fromIndex;
		}
		public static bool HasConversion(ISourceTreeResolver resolver, IElement from, IElement to, TypeConversionMode mode) {
			switch (mode) {
				case TypeConversionMode.ExplicitConversion:
					return HasImplicitConversion(resolver, to, from);
				case TypeConversionMode.ImplicitAndExplicitConversion:
					return HasImplicitConversion(resolver, from, to) && HasImplicitConversion(resolver, to, from);
				case TypeConversionMode.ImplicitOrExplicitConversion:
					return HasImplicitConversion(resolver, from, to) || HasImplicitConversion(resolver, to, from);
			}
			return HasImplicitConversion(resolver, from, to);
		}
		static string NameOf(ISourceTreeResolver resolver, ITypeReferenceExpression type) {
			if (type == null) return null;
			IElement declaration = resolver == null ? null : resolver.ResolveExpression(type);
			return declaration != null ? declaration.FullName : type.FullName;
		}
		/// <summary>True when both references stand for the same type (by its declaration where the resolver finds one).</summary>
		public static bool TypesAreEqual(ISourceTreeResolver resolver, ITypeReferenceExpression first, ITypeReferenceExpression second) {
			if (first == null || second == null)
				return first == second;
			return NameOf(resolver, first) == NameOf(resolver, second);
		}
		/// <summary>True when both elements are the same type declaration (or types of the same full name).</summary>
		public static bool TypesAreEqual(ISourceTreeResolver resolver, IElement first, IElement second) {
			if (first == null || second == null)
				return first == second;
			ITypeReferenceExpression firstReference = first as ITypeReferenceExpression, secondReference = second as ITypeReferenceExpression;
			if (firstReference != null && secondReference != null)
				return TypesAreEqual(resolver, firstReference, secondReference);
			if (firstReference != null && resolver != null) first = resolver.ResolveExpression(firstReference) ?? first;
			if (secondReference != null && resolver != null) second = resolver.ResolveExpression(secondReference) ?? second;
			return first == second || first.FullName == second.FullName;
		}
		/// <summary>True when the two generic elements have type parameters that pair up as equal types.</summary>
		public static bool HasImplicitGenericTypeParametersConversion(ISourceTreeResolver resolver, IGenericElement first, IGenericElement second) {
			if (first == null || second == null)
				return false;
			ITypeParameterCollection firstParameters = first.TypeParameters;
			ITypeParameterCollection secondParameters = second.TypeParameters;
			if (firstParameters == null || secondParameters == null)
				return firstParameters == secondParameters;
			if (firstParameters.Count != secondParameters.Count)
				return false;
			for (int i = 0; i < firstParameters.Count; i++)
				if (firstParameters[i].Name != secondParameters[i].Name)
					return false;
			return true;
		}
	}
}
