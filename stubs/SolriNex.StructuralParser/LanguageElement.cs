// Stand-in for the add-in's parsed-source element tree: the base element, node lists and cloning.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public class ElementCloneOptions {
		public bool SaveParent { get; set; }
		/// <summary>Whether a cloned type keeps its source as its generic template.</summary>
		public bool KeepAccessSpecifierTemplate { get; set; }
		/// <summary>Whether the copy gets copies of the nodes (its detail nodes are always copied).</summary>
		public bool CloneNodes { get; set; } = true;
	}

	[Serializable]
	public abstract class BaseElement {
		string _InternalName = string.Empty;
		protected string InternalName {
			get { return _InternalName; }
			set { _InternalName = value; }
		}
		public virtual string Name {
			get { return _InternalName; }
			set { _InternalName = value; }
		}
		public virtual BaseElement Clone() { return Clone(new ElementCloneOptions()); }
		public abstract BaseElement Clone(ElementCloneOptions options);
		protected virtual void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			if (source != null)
				_InternalName = source._InternalName;
		}
	}

	/// <summary>Kinds that stand for the same statement (Return and ReturnStatement, For and ForStatement ...).</summary>
	public static class LanguageElementTypes {
		public static LanguageElementType Normalize(LanguageElementType type) {
			// the short and long names are one kind now
			return type;
		}
		public static bool SameKind(LanguageElementType first, LanguageElementType second) { return Normalize(first) == Normalize(second); }
		public static bool Contains(IEnumerable<LanguageElementType> types, LanguageElementType type) {
			foreach (LanguageElementType candidate in types)
				if (SameKind(candidate, type))
					return true;
			return false;
		}
	}

	/// <summary>A node of the tree: its kind, name, ranges, parent and two child lists (code nodes and detail nodes).</summary>
	[Serializable]
	public class LanguageElement : BaseElement, IElement, IElementModifier {
		LanguageElementType _ElementType;
		[NonSerialized]
		LanguageElement _Parent;
		NodeList _Nodes;
		NodeList _DetailNodes;
		SourceRange _Range;
		SourceRange _NameRange;

		public LanguageElement() { }
		public LanguageElement(LanguageElementType elementType, string name) {
			_ElementType = elementType;
			InternalName = name ?? string.Empty;
		}

		public virtual LanguageElementType ElementType {
			get { return _ElementType; }
		}
		public void SetElementType(LanguageElementType elementType) { _ElementType = elementType; }
		public LanguageElement Parent {
			get { return _Parent; }
			set { _Parent = value; }
		}
		public void SetParent(LanguageElement parent) { _Parent = parent; }
		public NodeList Nodes {
			get {
				if (_Nodes == null)
					_Nodes = new NodeList(this);
				return _Nodes;
			}
		}
		public NodeList DetailNodes {
			get {
				if (_DetailNodes == null)
					_DetailNodes = new NodeList(this);
				return _DetailNodes;
			}
		}
		public int NodeCount { get { return _Nodes == null ? 0 : _Nodes.Count; } }
		public int DetailNodeCount { get { return _DetailNodes == null ? 0 : _DetailNodes.Count; } }
		public bool IsDetailNode { get { return _Parent != null && _Parent._DetailNodes != null && _Parent._DetailNodes.Contains(this); } }

		public void AddNode(LanguageElement node) {
			if (node == null) return;
			Nodes.Add(node);
		}
		public void AddNodes(IEnumerable nodes) {
			if (nodes == null) return;
			foreach (LanguageElement node in nodes)
				AddNode(node);
		}
		public void AddDetailNode(LanguageElement node) {
			// a node stands once among the details (an initialized variable made with its value and then given it again keeps one)
			if (node == null || DetailNodes.Contains(node)) return;
			DetailNodes.Add(node);
		}
		public void InsertNode(int index, LanguageElement node) {
			if (node == null) return;
			Nodes.Insert(index, node);
		}
		public void RemoveNode(LanguageElement node) {
			if (node == null) return;
			if (_Nodes != null && _Nodes.Contains(node))
				_Nodes.Remove(node);
			else if (_DetailNodes != null)
				_DetailNodes.Remove(node);
		}
		public void RemoveDetailNode(LanguageElement node) {
			if (node != null && _DetailNodes != null)
				_DetailNodes.Remove(node);
		}
		/// <summary>Puts newElement in oldElement's place under oldElement's parent.</summary>
		public static void ReplaceChildElement(LanguageElement oldElement, LanguageElement newElement) {
			if (oldElement == null || oldElement == newElement || oldElement.Parent == null)
				return;
			oldElement.Parent.ReplaceNode(oldElement, newElement);
		}
		public void RemoveNodes() {
			if (_Nodes != null)
				_Nodes.Clear();
		}
		/// <summary>Removes the given nodes.</summary>
		public void RemoveNodes(IEnumerable nodes) {
			if (nodes == null || _Nodes == null) return;
			foreach (object node in new ArrayList(nodes is ICollection ? (ICollection)nodes : new List<object>(System.Linq.Enumerable.Cast<object>(nodes))))
				_Nodes.Remove(node);
		}
		/// <summary>Made by a tool rather than written (the flag SetFakeFlag sets: parentheses the decompiler puts around an operand, its block markers, a page's generated class).</summary>
		public bool IsFakeNode { get { return IsFake; } set { IsFake = value; } }
		/// <summary>The first detail node, else the first node.</summary>
		public LanguageElement FirstChild { get { return DetailNodeCount > 0 ? (LanguageElement)_DetailNodes[0] : NodeCount > 0 ? (LanguageElement)_Nodes[0] : null; } }
		public LanguageElement FirstDetail { get { return DetailNodeCount > 0 ? (LanguageElement)_DetailNodes[0] : null; } }
		/// <summary>Puts newNode where oldNode is, in whichever list holds it.</summary>
		public void ReplaceNode(LanguageElement oldNode, LanguageElement newNode) {
			if (oldNode == null) return;
			if (ReplaceOwnedChild(oldNode, newNode)) return;
			NodeList list = _Nodes != null && _Nodes.Contains(oldNode) ? _Nodes : _DetailNodes;
			if (list == null) return;
			int index = list.IndexOf(oldNode);
			if (index < 0) return;
			if (newNode == null) {
				list.RemoveAt(index);
				return;
			}
			list[index] = newNode;
		}
		/// <summary>Puts newNode in the place of a child the element holds apart from its nodes (a member's type); false when oldNode is none of them.</summary>
		protected virtual bool ReplaceOwnedChild(LanguageElement oldNode, LanguageElement newNode) { return false; }
		public LanguageElement PreviousSibling {
			get {
				if (_Parent == null) return null;
				NodeList list = IsDetailNode ? _Parent._DetailNodes : _Parent._Nodes;
				int index = list == null ? -1 : list.IndexOf(this);
				return index > 0 ? (LanguageElement)list[index - 1] : null;
			}
		}
		public LanguageElement NextSibling {
			get {
				if (_Parent == null) return null;
				NodeList list = IsDetailNode ? _Parent._DetailNodes : _Parent._Nodes;
				int index = list == null ? -1 : list.IndexOf(this);
				return index >= 0 && index + 1 < list.Count ? (LanguageElement)list[index + 1] : null;
			}
		}

		/// <summary>Where the element stands; an element made with only its name's place (as normalization makes declarations) stands there.</summary>
		public SourceRange Range {
			get { return _Range.IsEmpty ? _NameRange : _Range; }
		}
		public void SetRange(SourceRange range) { _Range = range; }
		public SourceRange NameRange {
			get { return _NameRange.IsEmpty ? _Range : _NameRange; }
			set { _NameRange = value; }
		}
		public void SetNameRange(SourceRange range) { _NameRange = range; }
		public virtual ITextRangeCollection Ranges { get { return new TextRangeCollection { Range }; } }
		public virtual ITextRangeCollection NameRanges { get { return new TextRangeCollection { NameRange }; } }
		public SourceRange FirstRange { get { return Range; } }
		public SourceRange FirstNameRange { get { return NameRange; } }
		TextRange IElement.FirstRange { get { return Range; } }
		/// <summary>Elements parsed from source have no assembly model.</summary>
		public IAssemblyModel AssemblyModel { get { return null; } }
		TextRange IElement.FirstNameRange { get { return NameRange; } }
		public string Text { get; set; }

		public virtual string FullName {
			get {
				LanguageElement scope = _Parent;
				while (scope != null && !(scope is TypeDeclaration || scope is Namespace))
					scope = scope._Parent;
				if (scope == null || string.IsNullOrEmpty(scope.FullName))
					return Name;
				return scope.FullName + "." + Name;
			}
		}

		public SourceFile FileNode {
			get {
				LanguageElement element = this;
				while (element != null && !(element is SourceFile))
					element = element._Parent;
				return (SourceFile)element;
			}
		}
		public ProjectElement Project {
			get {
				SourceFile file = FileNode;
				if (file != null)
					return file.ProjectElement;
				LanguageElement element = this;
				while (element != null && !(element is ProjectElement))
					element = element._Parent;
				return (ProjectElement)element;
			}
		}
		/// <summary>Sets the parent of every node below this one (after the tree was read back).</summary>
		public void RestoreParents() {
			foreach (LanguageElement child in AllChildNodes()) {
				child._Parent = this;
				child.RestoreParents();
			}
		}
		public LanguageElement TopLevelParent {
			get {
				LanguageElement element = this;
				while (element._Parent != null)
					element = element._Parent;
				return element;
			}
		}
		/// <summary>The nearest ancestor of the kind within the element's type: the search ends at a type of another kind (a method in a class has no namespace parent, the class has).</summary>
		public LanguageElement GetParent(LanguageElementType type) {
			for (LanguageElement element = _Parent; element != null; element = element._Parent) {
				if (LanguageElementTypes.SameKind(element.ElementType, type))
					return element;
				if (element is TypeDeclaration)
					return null;
			}
			return null;
		}
		/// <summary>The nearest ancestor of the first kind or of one of the others (statement kinds match their loop kinds: For is ForStatement ...).</summary>
		public LanguageElement GetParent(LanguageElementType first, LanguageElementType[] others) {
			List<LanguageElementType> types = new List<LanguageElementType> { first };
			if (others != null) types.AddRange(others);
			for (LanguageElement element = _Parent; element != null; element = element._Parent)
				if (LanguageElementTypes.Contains(types, element.ElementType))
					return element;
			return null;
		}
		public LanguageElement GetParent(params LanguageElementType[] types) {
			for (LanguageElement element = _Parent; element != null; element = element._Parent)
				if (LanguageElementTypes.Contains(types, element.ElementType))
					return element;
			return null;
		}
		public bool IsParentedBy(IElement element) {
			for (LanguageElement parent = _Parent; parent != null; parent = parent._Parent)
				if (parent == element)
					return true;
			return false;
		}
		public TypeDeclaration ParentType {
			get {
				for (LanguageElement element = _Parent; element != null; element = element._Parent)
					if (element is TypeDeclaration)
						return (TypeDeclaration)element;
				return null;
			}
		}
		public TypeDeclaration GetParentTypeDeclaration() { return ParentType; }
		public Namespace ParentNamespace {
			get {
				for (LanguageElement element = _Parent; element != null; element = element._Parent)
					if (element is Namespace)
						return (Namespace)element;
				return null;
			}
		}
		public Method ParentMethod {
			get {
				for (LanguageElement element = _Parent; element != null; element = element._Parent)
					if (element is Method)
						return (Method)element;
				return null;
			}
		}
		public LanguageElement ParentMethodOrPropertyOrEvent {
			get {
				for (LanguageElement element = _Parent; element != null; element = element._Parent)
					if (element is Method || element is Property || element is Event)
						return element;
				return null;
			}
		}

		/// <summary>All nodes of the subtree below this one (detail nodes first, then code nodes), depth first.</summary>
		public IEnumerable<LanguageElement> AllDescendants() {
			foreach (LanguageElement child in AllChildNodes()) {
				yield return child;
				foreach (LanguageElement descendant in child.AllDescendants())
					yield return descendant;
			}
		}
		IEnumerable<LanguageElement> AllChildNodes() {
			if (_DetailNodes != null)
				foreach (LanguageElement child in _DetailNodes)
					yield return child;
			if (_Nodes != null)
				foreach (LanguageElement child in _Nodes)
					yield return child;
		}
		public LanguageElement FindChildByElementType(LanguageElementType type, bool recursive) {
			if (!recursive) return FindChildByElementType(type);
			foreach (LanguageElement child in AllDescendants())
				if (child.ElementType == type)
					return child;
			return null;
		}
		public LanguageElement FindChildByElementType(LanguageElementType type) {
			foreach (LanguageElement child in AllChildNodes())
				if (child.ElementType == type)
					return child;
			return null;
		}
		/// <summary>The first element (depth first, at any depth) with the name.</summary>
		public LanguageElement FindChildByName(string name) {
			foreach (LanguageElement child in AllDescendants())
				if (child.Name == name)
					return child;
			return null;
		}

		/// <summary>Made up by the source model (a page's generated class), not written in the file.</summary>
		public bool IsFake { get; private set; }
		public void SetFakeFlag(bool value) { IsFake = value; }
		public LanguageElement GetFirstCodeChild() { return NodeCount == 0 ? null : (LanguageElement)Nodes[0]; }
		public override BaseElement Clone(ElementCloneOptions options) {
			// a kind of element made outside the tree that has no copy of its own (no constructor without arguments) is copied as the nearest kind that has one
			Type type = GetType();
			while (type.GetConstructor(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic, null, Type.EmptyTypes, null) == null && type.BaseType != null)
				type = type.BaseType;
			LanguageElement clone = (LanguageElement)Activator.CreateInstance(type, true);
			clone.CloneDataFrom(this, options);
			return clone;
		}
		public new LanguageElement Clone() { return (LanguageElement)Clone(new ElementCloneOptions()); }
		IElement IElement.Clone(ElementCloneOptions options) { return (IElement)Clone(options); }
		/// <summary>Copies the data and clones the children of source below this element.</summary>
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LanguageElement element = source as LanguageElement;
			if (element == null) return;
			_ElementType = element._ElementType;
			_Range = element._Range;
			_NameRange = element._NameRange;
			Text = element.Text;
			// a copy still knows where the original stands (its nodes get the copy as parent)
			_Parent = element._Parent;
			if (element._DetailNodes != null)
				foreach (LanguageElement child in element._DetailNodes)
					AddDetailNode((LanguageElement)child.Clone(options));
			if (element._Nodes != null && (options == null || options.CloneNodes))
				foreach (LanguageElement child in element._Nodes)
					AddNode((LanguageElement)child.Clone(options));
			IsFake = element.IsFake;
		}

		public virtual bool IsIdenticalTo(IElement element) {
			LanguageElement other = element as LanguageElement;
			if (other == null || other.GetType() != GetType() || other.ElementType != ElementType || other.Name != Name)
				return false;
			if (other.NodeCount != NodeCount || other.DetailNodeCount != DetailNodeCount)
				return false;
			for (int i = 0; i < NodeCount; i++)
				if (!((LanguageElement)_Nodes[i]).IsIdenticalTo((LanguageElement)other._Nodes[i]))
					return false;
			for (int i = 0; i < DetailNodeCount; i++)
				if (!((LanguageElement)_DetailNodes[i]).IsIdenticalTo((LanguageElement)other._DetailNodes[i]))
					return false;
			return true;
		}

		public LanguageElement ToLanguageElement() { return this; }
		public virtual IElement GetDeclaration() { return GetDeclaration(null); }
		public virtual IElement GetDeclaration(ISourceTreeResolver resolver) {
			if (resolver == null)
				return null;
			return resolver.GetDeclaration(this);
		}
		public virtual IElement Resolve(ISourceTreeResolver resolver) {
			return GetDeclaration(resolver);
		}
		/// <summary>Hands the element's parts (its children) to the visitor.</summary>
		public virtual void Accept(IElementVisitor visitor) {
			if (visitor != null)
				foreach (IElement child in ((IElement)this).AllChildren)
					visitor.Visit(child);
		}
		public override string ToString() { return ElementType + " " + Name; }

		/// <summary>The references to this declaration in its solution (or the top of its tree).</summary>
		public IElementCollection FindAllReferences() {
			LanguageElement scope = (LanguageElement)(Solution as LanguageElement) ?? TopLevelParent;
			return new ReferenceSearcher(ParserServicesLink.Resolver).FindLiteReferences(scope, this);
		}
		/// <summary>The statement or variable declaration this element is part of.</summary>
		public LanguageElement GetParentStatementOrVariable() {
			for (LanguageElement element = this; element != null; element = element._Parent)
				if (element is Statement || element is BaseVariable)
					return element;
			return null;
		}
		public LanguageElement GetParentMethodOrPropertyOrEvent() { return ParentMethodOrPropertyOrEvent; }
		public LanguageElement GetParentMethodOrProperty() {
			for (LanguageElement element = _Parent; element != null; element = element._Parent)
				if (element is Method || element is Property)
					return element;
			return null;
		}
		public Method GetParentMethod() { return ParentMethod; }
		public Method GetMethod() { return this as Method ?? ParentMethod; }
		public Namespace GetParentNamespace() { return ParentNamespace; }
		public LanguageElement GetParentAnonymousExpression() {
			for (LanguageElement element = _Parent; element != null; element = element._Parent)
				if (element is IAnonymousMethodExpression)
					return element;
			return null;
		}
		/// <summary>The range from the element's start to its end, comments and attributes included.</summary>
		public SourceRange GetFullBlockRange() { return Range; }
		/// <summary>The next sibling that is a statement of its own (not a detail node).</summary>
		public LanguageElement NextStandaloneCodeSibling() {
			for (LanguageElement sibling = NextSibling; sibling != null; sibling = sibling.NextSibling)
				if (!(sibling is Comment))
					return sibling;
			return null;
		}
		public void ReplaceDetailNode(LanguageElement oldNode, LanguageElement newNode) {
			int index = _DetailNodes == null ? -1 : _DetailNodes.IndexOf(oldNode);
			if (index < 0) return;
			if (newNode == null) _DetailNodes.RemoveAt(index);
			else _DetailNodes[index] = newNode;
		}
		public void RemoveAllNodes() { RemoveNodes(); }
		public void RemoveNodesFromIndex(int index) {
			while (_Nodes != null && _Nodes.Count > index)
				_Nodes.RemoveAt(_Nodes.Count - 1);
		}
		public void InsertNodes(int index, IEnumerable nodes) {
			if (nodes == null) return;
			foreach (LanguageElement node in nodes)
				InsertNode(index++, node);
		}
		public IElement GetDeclaration(bool restore) { return GetDeclaration(ParserServicesLink.Resolver); }
		public IElementCollection FindAllReferences(IElement scope) {
			return new ReferenceSearcher(ParserServicesLink.Resolver).FindLiteReferences(scope ?? TopLevelParent, this);
		}
		public virtual bool InReferencedAssembly { get { return false; } }
		public IMemberElement ParentMember {
			get {
				for (LanguageElement element = _Parent; element != null; element = element._Parent) {
					if (element is TypeDeclaration || element is Namespace)
						return null;
					if (element is IMemberElement && !(element is ILocalDeclaration))
						return (IMemberElement)element;
				}
				return null;
			}
		}
		/// <summary>The child (at any depth) with the name and its range starting at line, offset.</summary>
		public LanguageElement GetChildAt(SourcePoint point) { return GetChildAt(point.Line, point.Offset); }
		public LanguageElement GetChildAt(int line, int offset) {
			SourcePoint point = new SourcePoint(line, offset);
			foreach (LanguageElement element in AllDescendants())
				if (element.NameRange.Start == point || element.Range.Start == point)
					return element;
			return null;
		}

		#region IElementModifier
		public void SetParent(IElement parent) { _Parent = parent as LanguageElement; }
		public void SetName(string name) { Name = name; }
		public void InsertChild(int index, IElement child) {
			LanguageElement element = child as LanguageElement;
			if (element == null) return;
			if (index < 0 || index > NodeCount) index = NodeCount;
			Nodes.Insert(index, element);
		}
		public void ReplaceChild(IElement child, IElement newChild) { ReplaceNode(child as LanguageElement, newChild as LanguageElement); }
		#endregion

		#region IElement
		IElement IElement.Clone() { return Clone(); }
		IElement IElement.NextSibling { get { return NextSibling; } }
		IElement IElement.PreviousSibling { get { return PreviousSibling; } }
		IElement IElement.FindChildByName(string name) { return FindChildByName(name); }
		ISourceFileCollection IElement.Files {
			get {
				SourceFile file = FileNode;
				return new ElementCollection<ISourceFile>(file == null ? new ArrayList() : new ArrayList { file });
			}
		}
		IElement IElement.GetParentStatementOrVariable() { return GetParentStatementOrVariable(); }
		IElement IElement.Parent { get { return _Parent; } }
		IElementCollection IElement.Children { get { return new IElementCollection(AllChildNodes()); } }
		IElementCollection IElement.AllChildren { get { return new IElementCollection(AllChildNodes()); } }
		IElementCollection IElement.CodeChildren { get { return new IElementCollection(Nodes); } }
		IElementCollection IElement.DetailNodes { get { return new IElementCollection(DetailNodes); } }
		IElementCollection IElement.Nodes { get { return new IElementCollection(Nodes); } }
		ISourceFile IElement.FirstFile { get { return FileNode; } }
		IProjectElement IElement.Project { get { return Project; } }
		public ISolutionElement Solution {
			get {
				for (LanguageElement element = this; element != null; element = element.Parent)
					if (element is ISolutionElement)
						return (ISolutionElement)element;
				ProjectElement project = Project;
				return project == null ? null : project.Parent as ISolutionElement;
			}
		}
		IElement IElement.ParentMethodOrPropertyOrEvent { get { return ParentMethodOrPropertyOrEvent; } }
		ITypeElement IElement.ParentType { get { return ParentType; } }
		INamespaceElement IElement.ParentNamespace { get { return ParentNamespace; } }
		IMethodElement IElement.ParentMethod { get { return ParentMethod; } }
		IElement IElement.GetParent(LanguageElementType type) { return GetParent(type); }
		IElement IElement.GetParent(params LanguageElementType[] types) { return GetParent(types); }
		IElement IElement.GetParent(LanguageElementType type, LanguageElementType[] types) { return GetParent(type, types); }
		IElement IElement.GetDeclaration(bool restore) { return GetDeclaration(restore); }
		#endregion
	}

	/// <summary>An element put into a tree only while it is worked on; it is taken out before the tree is used.</summary>
	[Serializable]
	public class SupportElement : LanguageElement { }

	/// <summary>Enumerates the elements of a type below an element (its direct nodes, or all descendants).</summary>
	public class ElementEnumerable : IEnumerable {
		readonly LanguageElement _Start;
		readonly Type _Type;
		readonly bool _Recursive;
		public ElementEnumerable(LanguageElement start, Type type) : this(start, type, false) { }
		readonly Type[] _Types;
		public ElementEnumerable(LanguageElement start, Type[] types, bool recursive) : this(start, (Type)null, recursive) { _Types = types; }
		readonly LanguageElementType[] _ElementTypes;
		/// <summary>The elements of the kind (or kinds) below start.</summary>
		public ElementEnumerable(LanguageElement start, LanguageElementType elementType, bool recursive) : this(start, new[] { elementType }, recursive) { }
		public ElementEnumerable(LanguageElement start, LanguageElementType[] elementTypes, bool recursive) : this(start, (Type)null, recursive) { _ElementTypes = elementTypes; }
		readonly IEnumerable _Starts;
		readonly LanguageElementType _ElementType;
		readonly IElementFilter _Filter;
		/// <summary>The elements below start (at any depth when recursive) that the filter takes.</summary>
		public ElementEnumerable(LanguageElement start, IElementFilter filter, bool recursive) : this(start, (Type)null, recursive) { _Filter = filter; }
		IEnumerable<LanguageElement> Filtered(LanguageElement parent) {
			foreach (object node in parent.Nodes.ToArray()) {
				LanguageElement element = node as LanguageElement;
				if (element == null)
					continue;
				bool taken = _Filter.Apply(element);
				if (taken)
					yield return element;
				if (_Recursive)
					foreach (LanguageElement descendant in Filtered(element))
						yield return descendant;
			}
		}
		public ElementEnumerable(LanguageElement start, Type type, bool recursive) {
			_Start = start;
			_Type = type;
			_Recursive = recursive;
		}
		/// <summary>The elements of the given kind among elements (and, recursive, below them).</summary>
		public ElementEnumerable(IEnumerable elements, LanguageElementType elementType, bool recursive) {
			_Starts = elements;
			_ElementType = elementType;
			_Recursive = recursive;
		}
		public IEnumerator GetEnumerator() {
			if (_Starts != null) {
				foreach (LanguageElement element in _Starts) {
					if (LanguageElementTypes.SameKind(element.ElementType, _ElementType))
						yield return element;
					if (_Recursive)
						foreach (LanguageElement descendant in element.AllDescendants())
							if (LanguageElementTypes.SameKind(descendant.ElementType, _ElementType))
								yield return descendant;
				}
				yield break;
			}
			if (_Start == null)
				yield break;
			if (_Filter != null) {
				foreach (LanguageElement element in Filtered(_Start))
					yield return element;
				yield break;
			}
			IEnumerable elements = _Recursive ? (IEnumerable)new List<LanguageElement>(_Start.AllDescendants()) : _Start.Nodes.ToArray();
			foreach (object element in elements)
				if (_ElementTypes != null ? LanguageElementTypes.Contains(_ElementTypes, ((LanguageElement)element).ElementType) :
					_Types != null ? Array.Exists(_Types, t => t.IsInstanceOfType(element)) : _Type == null || _Type.IsInstanceOfType(element))
					yield return element;
		}
	}

	/// <summary>A child list of an element; adding a node sets its parent.</summary>
	[Serializable]
	public class NodeList : ArrayList, ISerializableCollection {
		/// <summary>The kind of the list in the binary form of compact elements.</summary>
		public virtual CollectionType CollectionType { get { return CollectionType.Element; } }
		public static readonly NodeList Empty = new NodeList();
		/// <summary>A node list holding the collection's elements.</summary>
		public static implicit operator NodeList(IElementCollection elements) {
			if (elements == null) return null;
			NodeList result = new NodeList();
			result.AddRange(elements);
			return result;
		}
		LanguageElement _Owner;
		public NodeList() { }
		public NodeList(LanguageElement owner) { _Owner = owner; }
		public override int Add(object value) {
			SetOwner(value);
			return base.Add(value);
		}
		public override void Insert(int index, object value) {
			SetOwner(value);
			base.Insert(index, value);
		}
		public override object this[int index] {
			get { return base[index]; }
			set {
				SetOwner(value);
				base[index] = value;
			}
		}
		void SetOwner(object value) {
			LanguageElement element = value as LanguageElement;
			if (_Owner != null && element != null)
				element.Parent = _Owner;
		}
		public LanguageElement Owner { get { return _Owner; } }
		/// <summary>Puts newElement where oldElement is (a null newElement removes it).</summary>
		public void Replace(object oldElement, object newElement) {
			int index = IndexOf(oldElement);
			if (index < 0) return;
			if (newElement == null) RemoveAt(index);
			else this[index] = newElement;
		}
	}

	[Serializable]
	public class LanguageElementCollection : NodeList, IParameterElementCollection, IExpressionCollection, IEnumerable<LanguageElement> {
		public void Add(LanguageElementCollection elements) {
			if (elements != null)
				AddRange(elements);
		}
		public LanguageElementCollection() { }
		public LanguageElementCollection(IEnumerable<LanguageElement> elements) {
			foreach (LanguageElement element in elements)
				base.Add(element);
		}
		/// <summary>An empty collection (a new one each time).</summary>
		public static LanguageElementCollection Empty { get { return new LanguageElementCollection(); } }
		/// <summary>The nodes of a node list as a collection of their own.</summary>
		public static LanguageElementCollection FromNodeList(NodeList nodes) {
			LanguageElementCollection result = new LanguageElementCollection();
			if (nodes != null)
				foreach (LanguageElement node in nodes)
					result.Add(node);
			return result;
		}
		/// <summary>Removes the elements from index on.</summary>
		public void RemoveFrom(int index) {
			if (index >= 0 && index < Count)
				RemoveRange(index, Count - index);
		}
		public new LanguageElement this[int index] {
			get { return (LanguageElement)base[index]; }
			set { base[index] = value; }
		}
		public LanguageElement Find(Predicate<LanguageElement> match) {
			foreach (LanguageElement element in this)
				if (match(element))
					return element;
			return null;
		}
		public List<LanguageElement> ToList() { return new List<LanguageElement>(this); }
		IEnumerator<LanguageElement> IEnumerable<LanguageElement>.GetEnumerator() {
			foreach (object element in (IEnumerable)this)
				yield return (LanguageElement)element;
		}
		[NonSerialized]
		LanguageElement _ParametersOwner;
		/// <summary>A collection of a member's parameters: adding a parameter adds it to the member.</summary>
		internal static LanguageElementCollection ParametersOf(LanguageElement owner, IEnumerable<LanguageElement> parameters) {
			LanguageElementCollection result = new LanguageElementCollection(parameters);
			result._ParametersOwner = owner;
			return result;
		}
		public int Add(LanguageElement element) {
			int result = base.Add(element);
			if (_ParametersOwner != null && element != null)
				_ParametersOwner.AddDetailNode(element);
			return result;
		}
		public int IndexOf(IElement element) { return base.IndexOf(element); }
		public bool Contains(IElement element) { return base.Contains(element); }
		IParameterElement IParameterElementCollection.this[int index] { get { return (IParameterElement)this[index]; } }
		IExpression IExpressionCollection.this[int index] { get { return (IExpression)this[index]; } }
		public void AddRange(IEnumerable elements) {
			foreach (object element in elements)
				Add((LanguageElement)element);
		}
		public override void AddRange(ICollection elements) { AddRange((IEnumerable)elements); }
		/// <summary>The range from the first element's start to the last one's end.</summary>
		public SourceRange GetRange() {
			SourceRange result = SourceRange.Empty;
			foreach (LanguageElement element in this)
				result = result.Union(element.Range);
			return result;
		}
	}
}
