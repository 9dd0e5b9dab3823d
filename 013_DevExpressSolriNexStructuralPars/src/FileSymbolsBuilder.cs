/*
 * Builds the list of symbols that a project's source model records for one source file, choosing
 * the method by the file's kind. For markup pages it gathers directive type references, server
 * script nodes, CSS rules, HTML elements and script blocks, plus a synthetic partial page class
 * that holds control fields. XAML files get a synthetic partial class with a field for each
 * element. XSD, ResX and WSDL files are run through code generators and the generated text is
 * parsed. Any other file contributes its own top-level nodes. The project and the cache given to
 * the constructor are shared by all paths, and the page class path also writes into the cache's
 * AspBaseClasses.
 */
using System;
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser {
	internal class FileSymbolsBuilder {
		#region Constants
		/// <summary>
		/// Splits a dotted XAML class value into its namespace part and its type name.
		/// </summary>
		const string STR_NameSeparator = ".";
		/// <summary>
		/// Given to Path.ChangeExtension, so "Data.xsd" becomes "Data.Designer", which
		/// DesignerFileIsPresent then matches as a path prefix, such as "Data.Designer.cs".
		/// </summary>
		const string STR_Designer = "Designer";
		/// <summary>
		/// Suffix of XAML property element names such as "Window.Resources"; IsResourcesNode checks
		/// that the text before it equals the parent element's name.
		/// </summary>
		const string STR_Resources = ".Resources";
		/// <summary>
		/// Element name whose descendants IsInsideResourcesDataTemplate tests for a resources
		/// ancestor.
		/// </summary>
		const string STR_DataTemplate = "DataTemplate";
		#endregion

		#region Helpers classes
		/// <summary>
		/// ServerControls selects elements with a runat=server attribute; WithJScripts selects
		/// elements without one that have an attribute containing script.
		/// </summary>
		enum HtmlElementFilterOptions { ServerControls, WithJScripts }
		/// <summary>
		/// Filter handed to ElementEnumerable to pick HTML elements by the chosen option;
		/// SkipChildren returns true for every element.
		/// </summary>
		class HtmlElementFilter : IElementFilter {
			HtmlElementFilterOptions _Options;
			public HtmlElementFilter(HtmlElementFilterOptions options) {
				_Options = options;
			}
			/// <summary>
			/// Returns true at the first attribute that passes the check, and false for a null
			/// element or one with no matching attribute.
			/// </summary>
			bool HasAttributes(HtmlElement element, Predicate<HtmlAttribute> check) {
				if(element == null)
					return false;
				for(int i = 0; i < element.Attributes.Count; i++) {
					HtmlAttribute attr = (HtmlAttribute)element.Attributes[i];
					if(check(attr))
						return true;
				}
				return false;
			}
			bool ContainsJScript(HtmlElement element) {
				if(element != null)
					return HasAttributes(element, attr => SourceModelUtils.ContainsJScript(attr));
				return false;
			}
			bool HasRunAtServer(HtmlElement element) {
				if(element != null)
					return HasAttributes(element, attr => SourceModelUtils.IsRunAtServerAttribute(attr));
				return false;
			}
			/// <summary>
			/// Elements that are not HtmlElement are rejected. A runat=server element never passes
			/// WithJScripts, so the two enumerations that use this filter never select the same
			/// element.
			/// </summary>
			public bool Apply(IElement element) {
				HtmlElement htmlElement = element as HtmlElement;
				if(htmlElement == null)
					return false;
				bool runAtServer = HasRunAtServer(htmlElement);
				if(_Options == HtmlElementFilterOptions.ServerControls)
					if(runAtServer)
						return true;
				if(_Options == HtmlElementFilterOptions.WithJScripts)
					if(!runAtServer && ContainsJScript(htmlElement))
						return true;
				return false;
			}
			public bool SkipChildren(IElement element) {
				return true;
			}
		}
		#endregion

		/// <summary>
		/// Copied from the source model cache at construction; the NeedTo... checks guard it
		/// against null before reading IsWebSite.
		/// </summary>
		IProjectElement _Project;
		/// <summary>
		/// Cache that receives generated page base classes in GetAspxPageBaseClass and is checked
		/// there against its ProjectSymbols.
		/// </summary>
		ProjectSourceModelCache _SourceModel;
		/// <summary>
		/// Callback through which GetScripts lets each caller decide what part of a script block
		/// goes into the result list.
		/// </summary>
		delegate void CheckScriptFunction(LanguageElementCollection result, HtmlScriptDefinition script);
		public FileSymbolsBuilder(ProjectSourceModelCache sourceModel) {
			_SourceModel = sourceModel;
			_Project = sourceModel.Project;
		}

		/// <summary>
		/// ResX symbols are produced only for web site projects; otherwise the file falls through
		/// to the later checks in GetSymbols.
		/// </summary>
		bool NeedToGetResXFileSymbols(SourceFile file) {
			return SourceModelUtils.IsResXFile(file) && _Project != null && _Project.IsWebSite;
		}
		/// <summary>
		/// Same rule as for ResX files, applied to WSDL files.
		/// </summary>
		bool NeedToGetWsdlFileSymbols(SourceFile file) {
			return SourceModelUtils.IsWsdlFile(file) && _Project != null && _Project.IsWebSite;
		}
		
		#region AspxSymbols
		#region AspxDirectives
		/// <summary>
		/// Parses the attribute value as an expression in the page's language, passing the value's
		/// start line and offset so the parsed ranges match positions in the page. The result is
		/// parented to the file; a missing node, missing attribute or failed parse gives null.
		/// </summary>
		Expression GetAspxAttributeExpression(SourceFile file, HtmlElement node, string attributeName) {
			if(node == null)
				return null;
			HtmlAttribute attrib = node.Attributes[attributeName];
			if(attrib == null)
				return null;
			string sourceCode = attrib.Value;
			SourceRange sourceCodeRange = attrib.ValueRange;
			string languageID = ParserServices.LanguageService.GetLanguageID(file.AspPageLanguage);
			Expression expression = ParserServices.LanguageService.ParseExpression(sourceCode, sourceCodeRange.Start.Line, sourceCodeRange.Start.Offset, languageID);
			if(expression == null)
				return null;
			expression.SetParent(file);
			return expression;
		}
		/// <summary>
		/// Same as GetAspxAttributeExpression, but parses the value as a type reference, which is
		/// what the "inherits" attribute holds.
		/// </summary>
		Expression GetAspxAttributeTypeReferenceExpression(SourceFile file, HtmlElement node, string attributeName) {
			if(node == null)
				return null;
			HtmlAttribute attrib = node.Attributes[attributeName];
			if(attrib == null)
				return null;
			string sourceCode = attrib.Value;
			SourceRange sourceCodeRange = attrib.ValueRange;
			string languageID = ParserServices.LanguageService.GetLanguageID(file.AspPageLanguage);
			Expression expression = ParserServices.LanguageService.ParseTypeReferenceExpression(sourceCode, sourceCodeRange.Start.Line, sourceCodeRange.Start.Offset, languageID);
			if(expression == null)
				return null;
			expression.SetParent(file);
			return expression;
		}
		/// <summary>
		/// Adds the "inherits" type reference and the "namespace" expression when present, so a
		/// directive with neither gives an empty collection rather than null.
		/// </summary>
		LanguageElementCollection GetAspxNodeAttributeSymbols(SourceFile file, HtmlElement page) {
			if(page == null)
				return null;
			LanguageElementCollection symbols = new LanguageElementCollection();
			Expression expr = GetAspxAttributeTypeReferenceExpression(file, page, "inherits");
			if(expr != null)
				symbols.Add(expr);
			expr = GetAspxAttributeExpression(file, page, "namespace");
			if(expr != null)
				symbols.Add(expr);
			return symbols;
		}
		/// <summary>
		/// Walks every Page, Register, Import and Assembly directive in the file and merges the
		/// attribute symbols of each one.
		/// </summary>
		LanguageElementCollection GetAspxDirectiveReferences(SourceFile file) {
			if(file == null)
				return null;
			LanguageElementCollection symbols = new LanguageElementCollection();
			ElementEnumerable elements = new ElementEnumerable(file, new LanguageElementType[] { 
																										 LanguageElementType.AspxPageDirective, 
																										 LanguageElementType.AspxRegisterDirective, 
																										 LanguageElementType.AspxImportDirective, 
																										 LanguageElementType.AspxAssemblyDirective }, true);
			foreach(HtmlElement element in elements) {
				LanguageElementCollection nodes = GetAspxNodeAttributeSymbols(file, element);
				if(nodes != null)
					symbols.Add(nodes);
			}
			return symbols;
		}
		#endregion
		#region Html/Css
		/// <summary>
		/// Enumerates every attribute in the file and keeps the owners of class or id attributes.
		/// The Hashtable records owners already taken, so an element with both class and id is
		/// added once. Each kept owner is cloned with CloneNodes set to false, and the clone is
		/// parented to the file.
		/// </summary>
		IElementCollection GetHtmlElementsWithCssClassOrIdAttribute(SourceFile file) {
			if(file == null)
				return null;
			IElementFilter filter = new ElementTypeFilter(LanguageElementType.HtmlAttribute);
			ElementEnumerable nodes = new ElementEnumerable(file, filter, true);
			if (nodes == null)
				return null;
			Hashtable items = new Hashtable();
			IElementCollection elements = new IElementCollection();
			foreach (LanguageElement element in nodes) {
				if (!LiteModelUtils.IsCssClassHtmlAttribute(element) && !LiteModelUtils.IsIdHtmlAttribute(element))
					continue;
				HtmlElement owner = element.Parent as HtmlElement;
				if (owner == null || items.ContainsKey(owner))
					continue;
				items.Add(owner, owner);
				ElementCloneOptions elementCloneOptions = new ElementCloneOptions();
				elementCloneOptions.CloneNodes = false;
				LanguageElement document = owner.Clone(elementCloneOptions) as LanguageElement;
				document.SetParent(file);
				if (document != null)
					elements.Add(document);
			}
			return elements;
		}
		/// <summary>
		/// Collects, in this order, CSS rules, elements with a class or id, script blocks when
		/// collectScripts is set, and non-server HTML elements whose attributes carry script.
		/// GetAspxSymbols passes false and adds script blocks itself through AddUniqeScripts.
		/// </summary>
		IElementCollection GetHtmlSymbols(SourceFile file, bool collectScripts) {
			if(file == null)
				return null;
			IElementCollection symbols = new IElementCollection();
			IElementCollection elements = GetCssSymbols(file);
			if(elements != null)
				symbols.AddRange(elements);
			elements = GetHtmlElementsWithCssClassOrIdAttribute(file);
			if (elements != null)
				symbols.AddRange(elements);
			if(collectScripts) {
				LanguageElementCollection scripts = GetJavaScripts(file);
				if(scripts != null)
					symbols.AddRange(scripts);
			}
			LanguageElementCollection nodes = GetHtmlControls(file);
			if(nodes != null && nodes.Count > 0)
				symbols.AddRange(nodes);
			return symbols;
		}
		#endregion
		#region AspNuggets
		/// <summary>
		/// The file's Code tree holds the embedded server code blocks that AddAspNuggets attaches
		/// to the page class.
		/// </summary>
		LanguageElement GetAspNuggetsTree(SourceFile file) {
			if(file == null)
				return null;
			return file.Code;
		}
		#endregion
		#region JScripts
		/// <summary>
		/// Finds every HtmlScriptDefinition under the scope and hands each one to the callback. A
		/// null scope gives an empty collection, not null, so callers can add the result without a
		/// check.
		/// </summary>
		LanguageElementCollection GetScripts(LanguageElement scope, CheckScriptFunction checkFunction) {
			LanguageElementCollection symbols = new LanguageElementCollection();
			if(scope == null)
				return symbols;
			IElementFilter filter = new ElementTypeFilter(typeof(HtmlScriptDefinition));
			ElementEnumerable scripts = new ElementEnumerable(scope, filter, true);
			foreach(HtmlScriptDefinition script in scripts) {
				if(script != null)
					checkFunction(symbols, script);
			}
			return symbols;
		}
		/// <summary>
		/// Keeps whole script blocks that carry a JavaScript attribute.
		/// </summary>
		LanguageElementCollection GetJavaScripts(LanguageElement scope) {
			return GetScripts(scope, delegate(LanguageElementCollection list, HtmlScriptDefinition script) {
				bool jscript = LiteModelUtils.ContainsJavaScriptAttribute(script);
				if(jscript)
					list.Add(script);
			});
		}
		/// <summary>
		/// A scope that is not a LanguageElement becomes null through the cast and adds nothing.
		/// </summary>
		LanguageElementCollection GetJavaScripts(IElementCollection scopes) {
			LanguageElementCollection symbols = new LanguageElementCollection();
			if(scopes == null)
				return symbols;
			foreach(IElement scope in scopes) {
				LanguageElementCollection scripts = GetJavaScripts(scope as LanguageElement);
				if(scripts != null)
					symbols.AddRange(scripts);
			}
			return symbols;
		}
		/// <summary>
		/// First gathers the JavaScript blocks already reachable inside the elements of list, then
		/// appends only those scripts that Contains does not find among them, so a block nested in
		/// an earlier symbol is not listed twice.
		/// </summary>
		private void AddUniqeScripts(IElementCollection list, LanguageElementCollection scripts) {
			if(list == null || scripts == null)
				return;
			LanguageElementCollection refScriptns = GetJavaScripts(list);
			foreach(LanguageElement script in scripts) {
				if(!refScriptns.Contains(script))
					list.Add(script);
			}
		}
		/// <summary>
		/// For script blocks without a JavaScript attribute, adds the block's child nodes, which
		/// hold the server code, rather than the block itself.
		/// </summary>
		LanguageElementCollection GetServerScripts(SourceFile file) {
			return GetScripts(file, delegate(LanguageElementCollection list, HtmlScriptDefinition script) {
				bool jscript = LiteModelUtils.ContainsJavaScriptAttribute(script);
				if(!jscript)
					list.AddRange(script.Nodes);
			});
		}
		#endregion
		#region Html controls
		#region Css
		/// <summary>
		/// Order matters: directives, server script nodes and HTML symbols are added first, because
		/// AddUniqeScripts searches those already added symbols before appending JavaScript blocks;
		/// server control declarations, which end with the page class or its namespace, come last.
		/// </summary>
		IElementCollection GetAspxSymbols(SourceFile file) {
			if(file == null)
				return null;
			IElementCollection symbols = new IElementCollection();
			LanguageElementCollection directives = GetAspxDirectiveReferences(file);
			if(directives != null)
				symbols.AddRange(directives);
			LanguageElementCollection scripts = GetServerScripts(file);
			if(scripts != null)
				symbols.AddRange(scripts);
			IElementCollection htmlSymbols = GetHtmlSymbols(file, false);
			if(htmlSymbols != null)
				symbols.AddRange(htmlSymbols);
			LanguageElementCollection javaScripts = GetJavaScripts(file);
			if(javaScripts != null)
				AddUniqeScripts(symbols, javaScripts);
			LanguageElementCollection nodes = GetServerControls(file);
			if(nodes != null && nodes.Count > 0)
				symbols.AddRange(nodes);
			return symbols;
		}
		#region Xaml
		/// <summary>
		/// Follows the ChildSelector chain until a link has the wanted type or the chain ends at
		/// null.
		/// </summary>
		bool ContainsSelectorWithSpecificType(ICssSelector selector, CssSelectorType selectorType) {
			if(selector == null)
				return false;
			if(selector.SelectorType == selectorType)
				return true;
			return ContainsSelectorWithSpecificType(selector.ChildSelector, selectorType);
		}
		bool ContainsHashSelector(ICssStyleRule styleRule) {
			return ContainsSelectorWithSpecificType(styleRule, CssSelectorType.Id);
		}
		bool ContainsClassSelector(ICssStyleRule styleRule) {
			return ContainsSelectorWithSpecificType(styleRule, CssSelectorType.Class);
		}
		/// <summary>
		/// A rule matches when any one of its selectors contains a link of the wanted type.
		/// </summary>
		bool ContainsSelectorWithSpecificType(ICssStyleRule styleRule, CssSelectorType selectorType) {
			if(styleRule == null)
				return false;
			ICssSelectorCollection selectors = styleRule.Selectors;
			if(selectors == null)
				return false;
			foreach(ICssSelector selector in selectors) {
				if(ContainsSelectorWithSpecificType(selector, selectorType))
					return true;
			}
			return false;
		}
		/// <summary>
		/// Keeps only rulesets with a class or id selector; a rule whose selectors have neither of
		/// these types is dropped.
		/// </summary>
		IElementCollection GetCssSymbols(SourceFile file) {
			if(file == null)
				return null;
			IElementCollection elements = new IElementCollection();
			ElementEnumerable children = new ElementEnumerable(file, LanguageElementType.CssRuleset, true);
			if(children == null)
				return elements;
			foreach(IElement element in children) {
				ICssStyleRule styleRule = element as ICssStyleRule;
				if(styleRule != null && (ContainsClassSelector(styleRule) || ContainsHashSelector(styleRule)))
					elements.Add(styleRule);
			}
			return elements;
		}
		#endregion
		#region Script
		/// <summary>
		/// Builds a synthetic script block covering the parent's range and marked with a
		/// "javascript" language attribute, so the attribute check in GetJavaScripts accepts it.
		/// Clones of the elements are added, not the originals. A null parent or list gives null.
		/// </summary>
		LanguageElement WrapJavaScriptSymbols(NodeList elements, LanguageElement parent) {
			if(parent == null || elements == null)
				return null;
			HtmlScriptDefinition htmlJScriptTag = new HtmlScriptDefinition();
			htmlJScriptTag.SetRange(parent.Range);
			htmlJScriptTag.CodeRange = parent.Range;
			htmlJScriptTag.SetParent(parent);
			htmlJScriptTag.AddAttribute("language", "javascript");
			foreach(object element in elements) {
				LanguageElement languageElement = element as LanguageElement;
				if(languageElement != null) {
					LanguageElement clonedElement = languageElement.Clone() as LanguageElement;
					if(clonedElement != null)
						htmlJScriptTag.AddNode(clonedElement);
				}
			}
			return htmlJScriptTag;
		}
		/// <summary>
		/// A script file becomes one synthetic block wrapping all of its top-level nodes, so the
		/// result holds one element.
		/// </summary>
		IElementCollection GetJavaScriptSymbols(SourceFile file) {
			IElementCollection elements = new IElementCollection();
			IElement element = WrapJavaScriptSymbols(file.Nodes, file);
			if(element != null)
				elements.Add(element);
			return elements;
		}
		#endregion
		/// <summary>
		/// Returns an empty collection when no synthetic class can be built for the file.
		/// </summary>
		IElementCollection GetXamlSymbols(SourceFile file) {
			if(file == null)
				return null;
			IElementCollection symbols = new IElementCollection();
			string nameQualifier = SourceModelUtils.GetXamlNamesQualifier(file);
			LanguageElementCollection nodes = GetXamlControls(file, nameQualifier);
			if(nodes != null && nodes.Count > 0)
				symbols.AddRange(nodes);
			return symbols;
		}
		/// <summary>
		/// Adds a void InitializeComponent method and a Boolean _contentLoaded field to the
		/// synthetic XAML class.
		/// </summary>
		void AddXamlDefaultSymbols(Class type) {
			if(type == null)
				return;
			Method initializeMethod = new Method(string.Empty, "InitializeComponent");
			initializeMethod.MethodType = MethodTypeEnum.Void;
			type.AddNode(initializeMethod);
			Variable _contentLoaded = new Variable("System.Boolean", "_contentLoaded");
			type.AddNode(_contentLoaded);
		}
		/// <summary>
		/// Example: name "App.Views.Main" with a range on one line from offset 10 to 24.
		/// LastIndexOf gives 8, so index is 9, typeName is "Main" starting at offset 19,
		/// namespaceName is "App.Views", and the namespace range ends at 24 - 4 - 1 = 19. A
		/// namespace element is created only when the name differs from the project's root
		/// namespace; otherwise the class is parented straight to the file.
		/// </summary>
		Class GetXamlBaseClassWithNamespace(string name, SourceRange nameRange, SourceFile file, out Namespace newNamespace) {
			newNamespace = null;
			if(string.IsNullOrEmpty(name) || name.Contains(STR_NameSeparator) == false || nameRange.IsEmpty || file == null)
				return null;
			int index = name.LastIndexOf(STR_NameSeparator) + 1;
			string typeName = name.Remove(0, index);
			SourceRange typeNameRange = new SourceRange(nameRange.Start.Line, nameRange.Start.Offset + index, nameRange.End.Line, nameRange.End.Offset);
			string namespaceName = name.Substring(0, index - 1);
			SourceRange namespaceRange = new SourceRange(nameRange.Start.Line, nameRange.Start.Offset, nameRange.End.Line, nameRange.End.Offset - typeName.Length - 1);
			if(namespaceName != SourceModelUtils.GetRootNamespaceName(_Project as IElement)) {
				newNamespace = new Namespace(namespaceName);
				newNamespace.SetParent(file);
				newNamespace.SetRange(file.Range);
				newNamespace.NameRange = namespaceRange;
			}
			Class type = new Class(typeName);
			type.IsPartial = true;
			if(newNamespace != null) {
				type.SetParent(newNamespace);
				type.SetRange(newNamespace.Range);
				newNamespace.AddNode(type);
			} else {
				type.SetParent(file);
				type.SetRange(file.Range);
			}
			type.NameRange = typeNameRange;
			AddXamlDefaultSymbols(type);
			return type;
		}
		/// <summary>
		/// C# needs the exact text "internal"; Basic compares "Friend" without case. Empty values
		/// and any other language count as public.
		/// </summary>
		bool IsNotPublicClassModifier(string classModifier) {
			if(string.IsNullOrEmpty(classModifier))
				return false;
			ParserLanguageID id = ParserLanguage.FromString(_Project.Language);
			if(id == ParserLanguageID.CSharp)
				return classModifier == "internal";
			if(id == ParserLanguageID.Basic)
				return string.Compare("Friend", classModifier, true) == 0;
			return false;
		}
		/// <summary>
		/// The first attribute with the qualified ClassModifier name decides; when there is none,
		/// an empty value is tested, which counts as public.
		/// </summary>
		bool HasNotPublicClassModifier(ElementEnumerable e, string nameQualifier) {
			if(e == null)
				return false;
			string name = SourceModelUtils.GetXamlQualifiedName("ClassModifier", nameQualifier);
			string attrValue = string.Empty;
			foreach(HtmlAttribute attr in e) {
				if(attr.Name == name) {
					attrValue = attr.Value;
					break;
				}
			}
			return IsNotPublicClassModifier(attrValue);
		}
		/// <summary>
		/// Needs a language service that supports partial classes. The first attribute anywhere in
		/// the file named with the qualified "Class" gives the class name; a dotted value goes
		/// through GetXamlBaseClassWithNamespace, and a plain one gives a class parented to the
		/// file.
		/// </summary>
		Class GetXamlBaseClass(SourceFile file, string nameQualifier, out Namespace ns) {
			ns = null;
			if(file == null)
				return null;
			if(ParserServices.HasLanguageService == false)
				return null;
			if(ParserServices.SupportsPartialClasses() == false)
				return null;
			string xamlClass = string.Empty;
			SourceRange xamlClassRange = SourceRange.Empty;
			ElementEnumerable e = new ElementEnumerable(file, LanguageElementType.HtmlAttribute, true);
			string name = SourceModelUtils.GetXamlQualifiedName("Class", nameQualifier);
			foreach(HtmlAttribute attr in e) {
				if(attr.Name == name) {
					xamlClass = attr.Value;
					xamlClassRange = attr.ValueRange;
					break;
				}
			}
			if(string.IsNullOrEmpty(xamlClass))
				return null;
			Class type = null;
			if(xamlClass.Contains(STR_NameSeparator))
				type = GetXamlBaseClassWithNamespace(xamlClass, xamlClassRange, file, out ns);
			else {
				SourceRange fileRange = file.Range; 
				type = new Class(xamlClass);
				type.IsPartial = true;
				type.SetParent(file);
				type.SetRange(fileRange);
				type.NameRange = xamlClassRange;
				AddXamlDefaultSymbols(type);
			}
			if(type == null)
				return type;
			// Enumerates the attributes a second time to look for the class modifier.
			type.Visibility = HasNotPublicClassModifier(e, nameQualifier) ? MemberVisibility.Internal : MemberVisibility.Public;
			// The root element's tag becomes the class's primary ancestor; when the first code
			// child is not an HtmlElement, or it has neither a qualifier nor a name, the class is
			// returned without one.
			HtmlElement root = file.GetFirstCodeChild() as HtmlElement;
			if(root == null)
				return type;
			string prefixName = SourceModelUtils.GetXamlQualifierFromName(root);
			string rootName = SourceModelUtils.GetXamlNameWithoutQualifier(root);
			if(string.IsNullOrEmpty(prefixName) && string.IsNullOrEmpty(rootName))
				return type;
			ServerControlElement serverRoot = root as ServerControlElement;
			string tagName = serverRoot == null ? root.Name : serverRoot.TagName;
			SourceRange tagNameRange = serverRoot == null ? root.NameRange : serverRoot.TagNameRange;
			TypeReferenceExpression primaryAncestorType = new TypeReferenceExpression(tagName, tagNameRange);
			type.PrimaryAncestorType = primaryAncestorType;
			return type;
		}
		/// <summary>
		/// Builds a public field marked as an ASPX tag that runs at server, with a type reference
		/// for the tag name added as a detail node at typeRange.
		/// </summary>
		Variable GetXamlField(string name, string type, SourceRange range, SourceRange nameRange, SourceRange typeRange) {
			Variable field = new Variable(type, name);
			field.IsAspxTag = true;
			field.IsRunAtServer = true;
			field.SetRange(range);
			field.NameRange = nameRange;
			field.Visibility = MemberVisibility.Public;
			TypeReferenceExpression fieldType = new TypeReferenceExpression(type, typeRange);
			field.MemberTypeReference = fieldType;
			field.AddDetailNode(fieldType);
			return field;
		}
		/// <summary>
		/// Expects a lowercase name. Attributes starting with "on" and the listed control-reference
		/// attributes have values that name other members, so callers turn those values into
		/// element references.
		/// </summary>
		bool IsAspxFieldExpression(string name) {
			if(name == null || name.Length == 0)
				return false;
			if(name.StartsWith("on"))
				return true;
			if(name == "defaultbutton")
				return true;
			if(name == "controltovalidate")
				return true;
			if(name == "associatedcontrolid")
				return true;
			if(name == "contentplaceholderid")
				return true;
			if(name == "inherits")
				return true;
			return false;
		}
		/// <summary>
		/// Unlike IsAspxFieldExpression, a true result here means the attribute is skipped. The
		/// caller passes the name and qualifier in lower case, which is why "class" is qualified in
		/// lower case.
		/// </summary>
		bool IsXamlFieldExpression(string name, string nameQualifier) {
			if(name == null || name.Length == 0)
				return false;
			string classDeclaration = SourceModelUtils.GetXamlQualifiedName("class", nameQualifier);
			if(name == "title" || name == "xmlns" || name == classDeclaration || name == "content")
				return true;
			return false;
		}
		/// <summary>
		/// Every attribute not excluded by IsXamlFieldExpression adds an element reference to its
		/// value, placed at the value's range, as a child of the field.
		/// </summary>
		void AddXamlFieldExpresions(Variable field, HtmlElement control, string nameQualifier) {
			if(field == null || control == null)
				return;
			HtmlAttributeCollection attributes = control.Attributes;
			if(attributes == null || attributes.Count == 0)
				return;
			foreach(HtmlAttribute attr in attributes) {
				string attrName = attr.Name.ToLower();
				if(attrName == null || attrName.Length == 0)
					continue;
				if(IsXamlFieldExpression(attrName, nameQualifier.ToLower()))
					continue;
				ElementReferenceExpression expresion = new ElementReferenceExpression(attr.Value);
				expresion.SetRange(attr.ValueRange);
				expresion.NameRange = attr.ValueRange;
				field.AddNode(expresion);
			}
		}
		/// <summary>
		/// Climbs until an element whose name ends with ".Resources", then requires the parent's
		/// name to equal the text before the suffix. Example: "Window.Resources" under "Window"
		/// gives true, under "Grid" false. The first such element found decides; the walk does not
		/// go further.
		/// </summary>
		bool IsResourcesNode(HtmlElement node) {
			if(node == null || node.Parent == null || string.IsNullOrEmpty(node.Name))
				return false;
			if(node.Name.EndsWith(STR_Resources) == false)
				return IsResourcesNode(node.Parent as HtmlElement);
			string outerNodeName = node.Name.Substring(0, node.Name.IndexOf(STR_Resources));
			if(node.Parent.Name != outerNodeName)
				return false;
			return true;
		}
		/// <summary>
		/// Finds the nearest DataTemplate at or above the node and asks whether its parent is, or
		/// lies inside, a resources property element.
		/// </summary>
		bool IsInsideResourcesDataTemplate(HtmlElement node) {
			if(node == null || node.Parent == null || string.IsNullOrEmpty(node.Name))
				return false;
			if(node.Name == STR_DataTemplate)
				return IsResourcesNode(node.Parent as HtmlElement);
			return IsInsideResourcesDataTemplate(node.Parent as HtmlElement);
		}
		/// <summary>
		/// Elements inside a resources data template give null and are left out. The name comes
		/// from the qualified Name attribute, then from a plain "Name".
		/// </summary>
		LanguageElementCollection GetXamlControlDeclarations(HtmlElement node, string nameQualifier) {
			if(node == null)
				return null;
			if(IsInsideResourcesDataTemplate(node))
				return null;
			HtmlAttribute nameAttribute = node.Attributes[SourceModelUtils.GetXamlQualifiedName("Name", nameQualifier)];
			if(nameAttribute == null)
				nameAttribute = node.Attributes["Name"];
			string nameValue = string.Empty;
			SourceRange nameRange = node.NameRange;
			string propertyName = null;
			string qualifierName = null;
			SourceRange propertyRange = SourceRange.Empty;
			SourceRange qualifierRange = SourceRange.Empty;
			ServerControlElement element = node as ServerControlElement;
			if(nameAttribute != null) {
				nameValue = nameAttribute.Value;
				nameRange = nameAttribute.ValueRange;
			}
			else if(element != null) {
				propertyName = element.GetPropertyName(out qualifierName);
				propertyRange = element.GetPropertyRange(out qualifierRange);
			}
			LanguageElementCollection result = new LanguageElementCollection();
			// A property element with both names and ranges known gives two initialized variables,
			// one for its opening tag and one for its closing tag.
			if(propertyName != null && propertyRange != SourceRange.Empty && qualifierName != null && qualifierRange != SourceRange.Empty && element != null) {
				InitializedVariable propertyElement = GetInitializedVariable(string.Empty, propertyName, propertyRange, qualifierName, qualifierRange);
				if(propertyElement != null)
					result.Add(propertyElement);
				SourceRange closePropertyRange;
				SourceRange closeQualifierPropertyRange;
				closePropertyRange = element.GetClosePropertyRange(out closeQualifierPropertyRange);
				InitializedVariable closePropertyElement = GetInitializedVariable(string.Empty, propertyName, closePropertyRange, qualifierName, closeQualifierPropertyRange);
				if(closePropertyElement != null)
					result.Add(closePropertyElement);
			}
			else {
				// Otherwise the element becomes a field typed by its tag name; an element with a
				// non-empty close tag range also gets an unnamed field whose type range is the
				// close tag name.
				string tagName = element == null ? node.Name : element.TagName;
				SourceRange tagNameRange = element == null ? node.NameRange : element.TagNameRange;
				SourceRange closeTagNameRange = element == null ? node.CloseTagNameRange : element.CloseTagNameRange;
				if(node.HasCloseTag && !closeTagNameRange.IsEmpty)
					result.Add(GetXamlField(string.Empty, tagName, node.Range, SourceRange.Empty, closeTagNameRange));
				Variable field = GetXamlField(nameValue, tagName, node.Range, nameRange, tagNameRange);
				AddXamlFieldExpresions(field, node, nameQualifier);
				result.Add(field);
			}
			return result;
		}
		/// <summary>
		/// Builds a variable initialized with the shape ((Qualifier)name).Property, where name is
		/// empty for every caller here; the variable itself has empty ranges.
		/// </summary>
		InitializedVariable GetInitializedVariable(string name, string propertyName, SourceRange propertyRange, string qualifierName, SourceRange qualifierRange) {
			if(string.IsNullOrEmpty(propertyName))
				return null;
			ElementReferenceExpression initializer = new ElementReferenceExpression(name);
			TypeReferenceExpression qualifier = new TypeReferenceExpression(qualifierName, qualifierRange);
			qualifier.NameRange = qualifierRange;
			TypeCastExpression cast = new TypeCastExpression(qualifier, initializer);
			ParenthesizedExpression parenthesizedExpression = new ParenthesizedExpression(cast);
			QualifiedElementReference id = new QualifiedElementReference(parenthesizedExpression, propertyName, propertyRange);
			InitializedVariable field = new InitializedVariable(string.Empty, name, id);
			field.IsAspxTag = true;
			field.IsRunAtServer = true;
			field.SetRange(SourceRange.Empty);
			field.NameRange = SourceRange.Empty;
			field.Visibility = MemberVisibility.Public;
			return field;
		}
		/// <summary>
		/// Returns null when no synthetic class can be built. Otherwise the declarations of every
		/// tag and tag-content node are added to the class, and the result holds the created
		/// namespace if there is one, or else the class.
		/// </summary>
		LanguageElementCollection GetXamlControls(SourceFile file, string nameQualifier) {
			if(file == null)
				return null;
			LanguageElementCollection symbols = new LanguageElementCollection();
			Namespace ns;
			Class baseClass = GetXamlBaseClass(file, nameQualifier, out ns);
			if(baseClass == null)
				return null;
			LanguageElementType[] XAML_DECLARATION_TYPES = new LanguageElementType[] { LanguageElementType.ElementDeclarationTagContent, LanguageElementType.HtmlTag };
			ElementEnumerable nodes = new ElementEnumerable(file, XAML_DECLARATION_TYPES, true);
			foreach(HtmlElement control in nodes) {
				LanguageElementCollection nodeSymbols = GetXamlControlDeclarations(control, nameQualifier);
				if(nodeSymbols == null)
					continue;
				if(baseClass != null)
					baseClass.AddNodes(nodeSymbols);
				else {
					foreach(LanguageElement element in nodeSymbols) {
						element.SetParent(file);
						symbols.Add(element);
					}
				}
			}
			if(ns != null)
				symbols.Add(ns);
			else if(baseClass != null)
				symbols.Add(baseClass);
			return symbols;
		}
		#endregion
		#region HtmlControls
		#region Aspx declarations
		#region Aspx designer file
		/// <summary>
		/// Looks for a designer file next to the page: the name plus ".designer" plus each
		/// extension from the language's semicolon-separated list. If the list holds ".cs",
		/// "Default.aspx" is tested as "Default.aspx.designer.cs". The file must exist on disk and
		/// be known to the project.
		/// </summary>
		bool IsWebApplicationFile(SourceFile fileNode) {
			if(string.IsNullOrEmpty(fileNode.Name))
				return false;
			string languageID = ParserServices.LanguageService.GetLanguageID(fileNode.AspPageLanguage);
			if(string.IsNullOrEmpty(languageID))
				return false;
			string extension = ParserServices.LanguageService.GetSupportedFileExtensions(languageID);
			if(string.IsNullOrEmpty(extension))
				return false;
			string designerFileName = fileNode.Name + ".designer";
			string[] extensions = extension.Split(';');
			if(extensions == null || extensions.Length == 0)
				return false;
			for(int i = 0; i < extensions.Length; i++) {
				string designerFilePath = designerFileName + extensions[i];
				if(System.IO.File.Exists(designerFilePath) && _Project.FindDiskFile(designerFilePath) != null)
					return true;
			}
			return false;
		}
		/// <summary>
		/// Climbs through parents while each parent is a Namespace. If a parent is not a Namespace,
		/// the cast yields null and null is returned.
		/// </summary>
		Namespace GetTopNamespace(Namespace nameSpace) {
			while(nameSpace != null && nameSpace.Parent != null) {
				nameSpace = nameSpace.Parent as Namespace;
			}
			return nameSpace;
		}
		#endregion
		/// <summary>
		/// A null project gives an empty name, so GetRazorPageBaseClass returns null.
		/// </summary>
		string GetBaseRazorPageClassName(IProjectElement project) {
			if(project == null)
				return string.Empty;
			return WebConfigHelper.GetRazorPageBaseClass(project);
		}
		TypeReferenceExpression GetRazorPageBaseClass(SourceFile fileNode) {
			string baseClassName = GetBaseRazorPageClassName(fileNode.Project);
			if(string.IsNullOrEmpty(baseClassName))
				return null;
			string modelName = string.Empty;
			RazorInheritsDirective inherits = null;
			RazorModelDirective mdlDirective = fileNode.FindChildByElementType(LanguageElementType.RazorModelDirective) as RazorModelDirective;
			TypeReferenceExpression baseClassDeclaration = null;
			string razorLanguage = SourceModelUtils.GetRazorLanguage(fileNode);
			SourcePoint sourcePoint = new SourcePoint(1, 1);
			if(mdlDirective != null)
				modelName = mdlDirective.Model;
			else {
				inherits = fileNode.FindChildByElementType(LanguageElementType.RazorInheritsDirective) as RazorInheritsDirective;
				if(inherits != null) {
					modelName = inherits.Model;
					sourcePoint = inherits.ModelRange.Start;
					return ParserServices.LanguageService.ParseTypeReferenceExpression(modelName, sourcePoint.Line, sourcePoint.Offset, razorLanguage) as TypeReferenceExpression;
				}
			}
			baseClassDeclaration = ParserServices.LanguageService.ParseTypeReferenceExpression(baseClassName, 1, 1, razorLanguage) as TypeReferenceExpression;
			if(string.IsNullOrEmpty(modelName))
				modelName = "TModel";
			if(mdlDirective != null)
				sourcePoint = mdlDirective.ModelRange.Start;
			TypeReferenceExpression typeArgument = ParserServices.LanguageService.ParseTypeReferenceExpression(modelName, sourcePoint.Line, sourcePoint.Offset, razorLanguage) as TypeReferenceExpression;
			if(typeArgument != null)
				baseClassDeclaration.AddTypeArgument(typeArgument);
			return baseClassDeclaration;
		}
		/// <summary>
		/// Returns the first "inherits" type reference found among the directives.
		/// </summary>
		Expression GetAspInheritsTypeReferenceExpression(SourceFile file) {
			if(file == null)
				return null;
			ElementEnumerable nodes = new ElementEnumerable(file, new LanguageElementType[] { LanguageElementType.AspxPageDirective, 
                                                                                   LanguageElementType.AspxRegisterDirective, 
                                                                                   LanguageElementType.AspxImportDirective, 
                                                                                   LanguageElementType.AspxAssemblyDirective }, true);
			foreach(HtmlElement element in nodes) {
				Expression expr = GetAspxAttributeTypeReferenceExpression(file, element, "inherits");
				if(expr != null)
					return expr;
			}
			return null;
		}
		/// <summary>
		/// Skipped when partial classes are unsupported or a designer file exists. The page class
		/// name is split at its last dot, so "Site.Default" gives a namespace chain for "Site",
		/// marked fake with its top parented to the file, and a class "Default".
		/// </summary>
		Class GetAspxPageBaseClass(SourceFile fileNode, out Namespace topNamespace) {
			topNamespace = null;
			if(fileNode == null)
				return null;
			if(!ParserServices.HasLanguageService || !ParserServices.SupportsPartialClasses())
				return null;
			if(IsWebApplicationFile(fileNode))
				return null;
			string fullName = SourceModelUtils.GetAspxPageClassName(fileNode);
			if(fullName == null)
				fullName = string.Empty;
			Namespace nSpace = null;
			int pos = fullName.LastIndexOf('.');
			if(pos >= 0) {
				string nameSpaceText = fullName.Substring(0, pos);
				fullName = fullName.Substring(pos + 1);
				LanguageElementCollection nameSpaceCol = new LanguageElementCollection();
				nSpace = SourceModelUtils.RequestNamespace(nameSpaceCol, nameSpaceText);
				nSpace.SetFakeFlag(true);
				topNamespace = GetTopNamespace(nSpace);
				if(topNamespace != null) {
					topNamespace.SetFakeFlag(true);
					topNamespace.SetParent(fileNode);
				}
			}
			Class type = new Class(fullName);
			// A page without a code file gets a fake class that needs an ancestor. When no
			// ancestor is found the method returns null, with topNamespace already assigned.
			if(SourceModelUtils.AspxHasNoCodeFile(fileNode))
				type.SetFakeFlag(true);
			if(SourceModelUtils.AspxHasNoCodeFile(fileNode)) {
				TypeReferenceExpression parentClass = null;
				if(SourceModelUtils.IsRazorFile(fileNode))
					parentClass = GetRazorPageBaseClass(fileNode);
				else
					parentClass = GetAspInheritsTypeReferenceExpression(fileNode) as TypeReferenceExpression;
				if(parentClass == null)
					return null;
				type.PrimaryAncestorType = parentClass;
			}
			if(nSpace != null)
				nSpace.AddNode(type);
			else
				type.SetParent(fileNode);
			type.SetRange(fileNode.Range);
			string typeName = type.FullName;
			// The class is registered in AspBaseClasses only when ProjectSymbols has no symbol of
			// the same full name.
			if(!_SourceModel.ProjectSymbols.ContainsKey(typeName))
				_SourceModel.AspBaseClasses[type.FullName] = type;
			return type;
		}
		/// <summary>
		/// Builds a protected Profile property typed ProfileCommon and parented to the file.
		/// </summary>
		LanguageElement GetAspxProfileProperty(SourceFile fileNode) {
			Property propData = new Property("Profile");
			propData.SetMemberTypeReference(new TypeReferenceExpression("ProfileCommon"));
			propData.Visibility = MemberVisibility.Protected;
			propData.SetParent(fileNode);
			return propData;
		}
		/// <summary>
		/// Builds a fake field holding a fake reference to Page_Load, with a zero-length name range
		/// at the start of the file.
		/// </summary>
		LanguageElement GetAspxFieldWithPageLoadReference(SourceFile fileNode) {
			ElementReferenceExpression expression = new ElementReferenceExpression("Page_Load");
			expression.SetFakeFlag(true);
			expression.NameRange = new TextRange(fileNode.Range.Start, fileNode.Range.Start);
			Variable field = new Variable();
			field.IsAspxTag = true;
			field.IsRunAtServer = true;
			field.AddNode(expression);
			field.SetParent(fileNode);
			field.SetFakeFlag(true);
			return field;
		}
		HtmlAttribute GetControlId(HtmlElement control) {
			if(control == null)
				return null;
			return control.Attributes["id"];
		}
		/// <summary>
		/// A tag with a prefix, that is a colon after its first character, such as "asp:Button", is
		/// used as the type name directly. Otherwise the tag and its type attribute are mapped by
		/// HtmlControlHelper and qualified with the HTML controls namespace.
		/// </summary>
		string GetControlType(HtmlElement control) {
			if(control == null)
				return null;
			string tagName = control.Name;
			string type = null;
			HtmlAttribute typeAttr = control.Attributes["type"];
			if(typeAttr != null)
				type = typeAttr.Value;
			int length = tagName.IndexOf(":");
			if(length > 0)
				return tagName;
			return GetHtmlControlType(tagName, type);
		}
		string GetHtmlControlType(string tagName, string type) {
			string typeName = HtmlControlHelper.GetSimpleTypeName(tagName, type);
			return SourceModelUtils.GetFullName("System.Web.UI.HtmlControls", typeName);
		}
		/// <summary>
		/// Server controls get clones of the attribute's script nodes directly under the field;
		/// other elements get them wrapped in a synthetic JavaScript block parented to the field.
		/// </summary>
		void AddScriptCode(Variable field, HtmlAttribute attr, bool addToJScript) {
			if(field == null || attr == null || attr.ScriptCode == null)
				return;
			if(!addToJScript) {
				for(int i = 0, count = attr.ScriptCode.Count; i < count; i++) {
					LanguageElement element = attr.ScriptCode[i];
					if(element != null) {
						LanguageElement clonedElement = element.Clone() as LanguageElement;
						if(clonedElement != null)
							field.AddNode(clonedElement);
					}
				}
				return;
			}
			LanguageElement jScript = WrapJavaScriptSymbols(attr.ScriptCode, field);
			if (jScript != null)
				field.AddNode(jScript);
		}
		/// <summary>
		/// Plain HTML elements have their script handled as JavaScript. Attributes with script code
		/// skip the name check; other attributes add an element reference when their lowercase name
		/// passes IsAspxFieldExpression.
		/// </summary>
		void AddAspxFieldExpresionsOrScriptCode(Variable field, HtmlElement control) {
			if(field == null || control == null)
				return;
			HtmlAttributeCollection attributes = control.Attributes;
			if(attributes == null || attributes.Count == 0)
				return;
			bool jscript = !(control is ServerControlElement);
			foreach(HtmlAttribute attr in attributes) {
				if(attr.ScriptCode != null && attr.ScriptCode.Count > 0) {
					AddScriptCode(field, attr, jscript);
					continue;
				}
				string attrName = attr.Name;
				if(attrName == null || attrName.Length == 0)
					continue;
				attrName = attrName.ToLower();
				if(IsAspxFieldExpression(attrName)) {
					ElementReferenceExpression expresion = new ElementReferenceExpression(attr.Value);
					expresion.SetRange(attr.ValueRange);
					expresion.NameRange = attr.ValueRange;
					field.AddNode(expresion);
				}
			}
		}
		/// <summary>
		/// The field is named by the id value and placed at the id value's range, or at the tag
		/// name range when there is no id. Returns null when no type name can be found.
		/// </summary>
		LanguageElement GetControlDeclarationFromHtmlElement(HtmlElement control) {
			if(control == null)
				return null;
			HtmlAttribute idAttribute = GetControlId(control);
			string idValue = string.Empty;
			if(idAttribute != null)
				idValue = idAttribute.Value;
			SourceRange identifierRange = control.NameRange;
			if(idAttribute != null)
				identifierRange = idAttribute.ValueRange;
			string typeName = GetControlType(control);
			if(typeName == null || typeName.Length == 0)
				return null;
			// websiteProject is set when a project exists and its IsWebSite is false. In that case
			// the field gets an empty name, the id becomes an element reference at the id's range,
			// and the field's name range is cleared.
			bool websiteProject = _Project != null && !(_Project as ProjectElement).IsWebSite;
			SourceFile file = control.FileNode;
			string id = websiteProject ? "" : idValue;
			Variable field = new Variable(typeName, id);
			if(file != null)
				field.SetParent(file);
			field.SetRange(control.Range);
			field.NameRange = identifierRange;
			AddAspxFieldExpresionsOrScriptCode(field, control);
			if(websiteProject) {
				ElementReferenceExpression expresion = new ElementReferenceExpression(idValue);
				expresion.SetRange(identifierRange);
				expresion.NameRange = identifierRange;
				field.AddNode(expresion);
				field.NameRange = SourceRange.Empty;
			}
			field.IsAspxTag = true;
			// Elements chosen by the WithJScripts filter have no runat attribute, so their fields
			// get false here.
			field.IsRunAtServer = control.Attributes["runat"] != null;
			TypeReferenceExpression type = new TypeReferenceExpression(typeName);
			field.MemberTypeReference = type;
			field.AddDetailNode(type);			
			return field;
		}
		/// <summary>
		/// With a page class, a clone of the code tree is added to it; without one, the tree itself
		/// goes into the list.
		/// </summary>
		void AddAspNuggets(SourceFile file, LanguageElementCollection list, Class parentType) {
			LanguageElement nuggetsTree = GetAspNuggetsTree(file);
			if(nuggetsTree == null)
				return;
			if(parentType != null) {
				LanguageElement clonedNode = nuggetsTree.Clone() as LanguageElement;
				if(clonedNode != null)
					parentType.AddNode(clonedNode);
			}
			else
				list.Add(nuggetsTree);
		}
		/// <summary>
		/// Only web site projects get the Profile property.
		/// </summary>
		void AddProfileProperty(SourceFile file, LanguageElementCollection list, Class parentType) {
			if(!_Project.IsWebSite)
				return;
			LanguageElement profileProperty = GetAspxProfileProperty(file);
			if(parentType != null)
				parentType.AddNode(profileProperty);
			else
				list.Add(profileProperty);
		}
		/// <summary>
		/// The Page_Load field goes into the page class when there is one, otherwise into the list.
		/// </summary>
		void AddPageLoadField(SourceFile file, LanguageElementCollection list, Class parentType) {
			LanguageElement pageLoadField = GetAspxFieldWithPageLoadReference(file);
			if(parentType != null)
				parentType.AddNode(pageLoadField);
			else
				list.Add(pageLoadField);
		}
		/// <summary>
		/// Each runat=server element becomes a field, added to the page class when one exists.
		/// </summary>
		void AddAspxServerControlDeclarations(SourceFile file, LanguageElementCollection list, Class parentType) {
			foreach(object obj in new ElementEnumerable(file, new HtmlElementFilter(HtmlElementFilterOptions.ServerControls), true)) {
				HtmlElement htmlElement = obj as HtmlElement;
				if(htmlElement == null)
					continue;
				LanguageElement declaration = GetControlDeclarationFromHtmlElement(htmlElement);
				if(declaration == null)
					continue;
				if(parentType != null)
					parentType.AddNode(declaration);
				else
					list.Add(declaration);
			}
		}
		/// <summary>
		/// Elements chosen by the WithJScripts filter always go into the list, never into a class.
		/// </summary>
		void AddHtmlControlDeclarations(SourceFile file, LanguageElementCollection list) {
			foreach(object obj in new ElementEnumerable(file, new HtmlElementFilter(HtmlElementFilterOptions.WithJScripts), true)) {
				HtmlElement htmlElement = obj as HtmlElement;
				if(htmlElement == null)
					continue;
				LanguageElement declaration = GetControlDeclarationFromHtmlElement(htmlElement);
				if(declaration == null)
					continue;
				list.Add(declaration);
			}
		}
		/// <summary>
		/// When a page class exists, the members are added to it and the class, or the top of its
		/// namespace chain, is the last entry. When it does not, the members are added straight to
		/// the collection.
		/// </summary>
		LanguageElementCollection GetServerControls(SourceFile file) {
			if(file == null)
				return null;
			LanguageElementCollection collection = new LanguageElementCollection();
			Namespace topNamespace;
			Class baseClass = GetAspxPageBaseClass(file, out topNamespace);
			AddAspNuggets(file, collection, baseClass);
			AddPageLoadField(file, collection, baseClass);
			AddProfileProperty(file, collection, baseClass);
			AddAspxServerControlDeclarations(file, collection, baseClass);
			AddRazorFunctions(file, collection, baseClass);
			if(topNamespace != null)
				collection.Add(topNamespace);
			else if(baseClass != null)
				collection.Add(baseClass);
			return collection;
		}
		/// <summary>
		/// Matches code embeddings flagged as functions blocks.
		/// </summary>
		bool RazorFunctionsPredicate(IElement obj) {
			AspCodeEmbedding embedding = obj as AspCodeEmbedding;
			return embedding != null && embedding.IsFunctionsEmbedding;
		}
		/// <summary>
		/// The detail nodes of each functions block are added to the page class, or to the result
		/// when there is none, without being cloned.
		/// </summary>
		void AddRazorFunctions(SourceFile file, LanguageElementCollection result, Class aspxBaseClass) {
			SourceTreeEnumerator enumerator = new SourceTreeEnumerator(file, new PredicateElementFilter(RazorFunctionsPredicate));
			while(enumerator.MoveNext()) {
				RazorFunctions functions = enumerator.Current as RazorFunctions;
				if(functions != null && functions.DetailNodeCount != 0) {
					for(int i = 0; i < functions.DetailNodeCount; i++) {
						LanguageElement node = functions.DetailNodes[i] as LanguageElement;
						if(node == null)
							continue;
						if(aspxBaseClass != null)
							aspxBaseClass.AddNode(node);
						else
							result.Add(node);
					}
				}
			}
		}
		LanguageElementCollection GetHtmlControls(SourceFile file) {
			if(file == null)
				return null;
			LanguageElementCollection collection = new LanguageElementCollection();
			AddHtmlControlDeclarations(file, collection);
			return collection;
		}
		#endregion
		#endregion
		#endregion
		#endregion

		#region Code behind symbols
		/// <summary>
		/// Parses generated source text into a temporary file and moves its top-level nodes over by
		/// parenting each one to the real file. Empty content or a failed parse gives null.
		/// </summary>
		IElementCollection GetSymbolsFromContent(SourceFile file, string content, string language) {
			if (string.IsNullOrEmpty(content))
				return null;
			SourceFile tempFile = SourceFile.Parse(content, language);
			if (tempFile == null)
				return null;
			IElementCollection elements = new IElementCollection();
			foreach (LanguageElement element in tempFile.Nodes) {
				elements.Add(element);
				element.SetParent(file);
			}
			return elements;
		}
		/// <summary>
		/// Generates code in Basic for Basic projects and in C# for any other language; any
		/// exception during generation or parsing gives null.
		/// </summary>
		IElementCollection GetXsdFileSymbols(SourceFile file) {
			string fileName = file.Name;
			if (string.IsNullOrEmpty(fileName))
				return null;
			try {
				SchemaGenerator gen = new SchemaGenerator();
				ParserLanguageID id = ParserLanguage.FromString(_Project.Language);
				string language = id == ParserLanguageID.Basic ? "Basic" : "CSharp";
				string generatedClasses = gen.GenerateDataSetFromFile(fileName, language);
				return GetSymbolsFromContent(file, generatedClasses, language);
			}
			catch(Exception) {
				return null;
			}
		}
		/// <summary>
		/// ResX files always generate C#, whatever the project's language; any exception gives
		/// null.
		/// </summary>
		IElementCollection GetResXFileSymbols(SourceFile file) {
			try {
				string fileName = file.Name;
				if (string.IsNullOrEmpty(fileName))
					return null;
				ResXCodeGenerator resXGen = new ResXCodeGenerator();
				string language = "CSharp";
				string generatedClasses = resXGen.GenerateFromFile(fileName, language);
				return GetSymbolsFromContent(file, generatedClasses, language);
			}
			catch (Exception) {
				return null;
			}
		}
		/// <summary>
		/// WSDL files also generate C#; any exception gives null.
		/// </summary>
		IElementCollection GetWsdlFileSymbols(SourceFile file) {
			string fileName = file.Name;
			if (string.IsNullOrEmpty(fileName))
				return null;
			try {
				WsdlCodeGenerator wsdlGenerator = new WsdlCodeGenerator();
				string language = "CSharp";
				string generatedClass = wsdlGenerator.GenerateCodeFromFile(fileName, language);
				return GetSymbolsFromContent(file, generatedClass, language);
			}
			catch(Exception) {
				return null;
			}
		}
		/// <summary>
		/// Returns the file's top-level language elements themselves, not clones.
		/// </summary>
		IElementCollection GetCodeFileSymbols(SourceFile file) {
			IElementCollection elements = new IElementCollection();
			for(int i = 0, n = file.NodeCount; i < n; i++) {
				LanguageElement element = file.Nodes[i] as LanguageElement;
				if(element != null)
					elements.Add(element);
			}
			return elements;
		}
		/// <summary>
		/// Example: "C:\\P\\Data.xsd" becomes "C:\\P\\Data.Designer", and any project file whose
		/// path starts with that, such as "Data.Designer.cs", counts as its designer file.
		/// </summary>
		bool DesignerFileIsPresent(SourceFile file) {
			string fileName = file.FilePath;
			ISourceFileCollection fileList = _Project.GetAllFiles();
			string name = System.IO.Path.ChangeExtension(fileName, STR_Designer);
			for(int i = 0; i < fileList.Count; i++) {
				SourceFile sourceFile = fileList[i] as SourceFile;
				if(sourceFile != null) {
					if(string.IsNullOrEmpty(sourceFile.FilePath) == false && sourceFile.FilePath.StartsWith(name))
						return true;
				}
			}
			return false;
		}
		#endregion
		/// <summary>
		/// Same as the other overload, with the addToRoot flag dropped.
		/// </summary>
		public IElementCollection GetSymbols(SourceFile file) {
			bool addToRoot;
			return GetSymbols(file, out addToRoot);
		}
		/// <summary>
		/// The checks run in order and the first match wins. An XSD file that has a designer file
		/// falls through to the later checks. addToRoot is true for every special kind and false
		/// for ordinary code files or a null file.
		/// </summary>
		public IElementCollection GetSymbols(SourceFile file, out bool addToRoot) {
			addToRoot = false;
			if(file == null)
				return null;
			if(SourceModelUtils.IsAspxFile(file)) {
				addToRoot = true;
				return GetAspxSymbols(file);
			}
			if (SourceModelUtils.IsJavaScriptFile(file)) {
				addToRoot = true;
				return GetJavaScriptSymbols(file);
			}
			if (SourceModelUtils.IsCssFile(file)) {
				addToRoot = true;
				return GetCssSymbols(file);
			}
			if (SourceModelUtils.IsHtmlFile(file)) {
				addToRoot = true;
				return GetHtmlSymbols(file, true);
			}
			if (SourceModelUtils.IsXamlFile(file)) {
				addToRoot = true;
				return GetXamlSymbols(file);
			}
			if (SourceModelUtils.IsXsdFile(file) && !DesignerFileIsPresent(file)) {
				addToRoot = true;
				return GetXsdFileSymbols(file);
			}
			if (NeedToGetResXFileSymbols(file)) {
				addToRoot = true;
				return GetResXFileSymbols(file);
			}
			if(NeedToGetWsdlFileSymbols(file)) {
				addToRoot = true;
				return GetWsdlFileSymbols(file);
			}
			return GetCodeFileSymbols(file);
		}
	}
}
