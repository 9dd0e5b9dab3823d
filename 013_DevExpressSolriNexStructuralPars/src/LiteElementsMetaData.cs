/*
 * Models attributes and types read from compiled metadata as light code-model elements. Both
 * classes keep parent links by calling SetParent whenever a child is set or added. They expose
 * their children in a fixed order through Accept and GetAllChildren, deep-copy through Clone and
 * CloneDataFrom, and serialize with WriteData and ReadData, which must handle fields in the same
 * order. The type element can drop its member list and get it back through a registered
 * TypeMembersManager: ReadData and ReleaseMembers mark members as released, LoadMembersIfNeeded
 * asks the manager to load them, and ICachedMemberType.SetMembers refills the list, all under
 * _MembersLock. Nested types are held both in the member list and in a separate list, so they stay
 * reachable while members are released and are serialized apart from the other members.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {
	#region LiteMetaDataAttributeElement
	/// <summary>
	/// An attribute usage with a name, an optional qualifier expression, a target type and a list
	/// of argument expressions that is created only when first needed.
	/// </summary>
	[Serializable]
	class LiteMetaDataAttributeElement : LiteMetaDataElement, IAttributeElement {
		string _Name;
		LiteMetaDataExpression _Qualifier;
		AttributeTargetType _TargetType;
		/// <summary>
		/// This stays null until ArgumentsList or ReadElements creates it, so CloneDataFrom checks
		/// the field directly and copies no arguments from a source that never had any.
		/// </summary>
		LiteExpressionCollection _Arguments;
		#region Constructors
		public LiteMetaDataAttributeElement() {
		}
		public LiteMetaDataAttributeElement(string name) {
			_Name = name;
		}
		public LiteMetaDataAttributeElement(string name, LiteMetaDataExpression qualifier) {
			_Name = name;
			SetQualifier(qualifier);
		}
		#endregion
		#region Private properties
		/// <summary>
		/// Creates the collection on first use so that Accept, GetAllChildren and ReplaceChild can
		/// iterate without null checks; even a plain read of Arguments allocates an empty
		/// collection.
		/// </summary>
		LiteExpressionCollection ArgumentsList {
			get {
				if(_Arguments == null)
					_Arguments = new LiteExpressionCollection();
				return _Arguments;
			}
		}
		#endregion
		protected void SetQualifier(LiteMetaDataExpression qualifier) {
			_Qualifier = qualifier;
			if(_Qualifier != null)
				_Qualifier.SetParent(this);
		}
		/// <summary>
		/// Visits the qualifier first and then the arguments in list order, skipping null entries;
		/// GetAllChildren yields children in the same order.
		/// </summary>
		protected override void Accept(IElementVisitor visitor) {
			if(_Qualifier != null)
				visitor.Visit(_Qualifier);
			foreach(IExpression argument in ArgumentsList)
				if(argument != null)
					visitor.Visit(argument);
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			if(_Qualifier != null)
				yield return _Qualifier;
			foreach(IExpression argument in ArgumentsList)
				if(argument != null)
					yield return argument;
		}
		/// <summary>
		/// Base data is copied for any source, but attribute fields only when the source is an
		/// attribute. The qualifier and arguments are cloned with the same options and attached
		/// through SetQualifier and AddArgument, so every copy is parented to this element.
		/// Arguments are appended, so cloning into an element that already has arguments keeps the
		/// old ones.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if(source == null)
				return;
			base.CloneDataFrom(source, options);
			if(!(source is LiteMetaDataAttributeElement))
				return;
			LiteMetaDataAttributeElement lite = (LiteMetaDataAttributeElement)source;
			_Name = lite.Name;
			_TargetType = lite._TargetType;
			if(lite._Qualifier != null)
				SetQualifier(lite._Qualifier.Clone(options) as LiteMetaDataExpression);
			if(lite._Arguments != null) {
				// The foreach casts each cloned item to LiteMetaDataExpression, so the cloned
				// collection must hold only that kind of element.
				IExpressionCollection args = lite._Arguments.DeepClone(options) as IExpressionCollection;
				if(args != null)
					foreach(LiteMetaDataExpression arg in args)
						if(arg != null)
							AddArgument(arg);
			}
		}
		/// <summary>
		/// The qualifier and the arguments are checked independently; a replacement that is not a
		/// LiteMetaDataExpression becomes a null qualifier through the as cast.
		/// </summary>
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			if(_Qualifier == oldElement)
				SetQualifier(newElement as LiteMetaDataExpression);
			if(LiteElementHelper.Contains(ArgumentsList, oldElement))
				LiteElementHelper.Replace(ArgumentsList, oldElement, newElement);
		}
		/// <summary>
		/// Always builds a LiteMetaDataAttributeElement and fills it through CloneDataFrom, so the
		/// copy holds cloned children rather than shared ones.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			var result = new LiteMetaDataAttributeElement();
			result.CloneDataFrom(this, options);
			return result;
		}
		/// <summary>
		/// Order is base data, qualifier, arguments, then target type as a 32-bit int; ReadData
		/// reads them back in exactly this order.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _Qualifier);
			Write(writer, _Arguments);
			writer.Write((int)_TargetType);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			// Assigning through the Qualifier property runs SetQualifier, so the expression that
			// was read is parented to this attribute.
			Qualifier = (LiteMetaDataExpression)Read(reader);
			this.ReadElements(ref _Arguments, reader);
			// The stored int passes through a byte before the enum cast, so only its low 8 bits
			// survive: a stored 0x105 would come back as 0x05.
			_TargetType = (AttributeTargetType)(byte)reader.ReadInt32();
		}
		/// <summary>
		/// Null arguments are ignored; AddElement gets this element as owner so the argument is
		/// attached to it.
		/// </summary>
		public void AddArgument(LiteMetaDataExpression argument) {
			if(argument == null)
				return;
			LiteElementHelper.AddElement(this, ArgumentsList, argument);
		}
		#region Properties impl
		public override string Name {
			get { return _Name; }
			set { _Name = value; }
		}
		public IExpressionCollection Arguments {
			get { return ArgumentsList; }
		}
		/// <summary>
		/// Attribute elements of this kind never report a target node.
		/// </summary>
		public bool HasTargetNode {
			get { return false; }
		}
		public IExpression Qualifier {
			get { return _Qualifier; }
			set { SetQualifier(value as LiteMetaDataExpression); }
		}
		public override LanguageElementType ElementType {
			get { return LanguageElementType.Attribute; }
		}
		public override int ImageIndex {
			get { return 71; }
		}
		/// <summary>
		/// The source of an attribute is its qualifier expression.
		/// </summary>
		IExpression IWithSource.Source {
			get { return Qualifier; }
		}
		#endregion
		#region IAttributeElement Members
		public AttributeTargetType TargetType {
			get { return _TargetType; }
			set { _TargetType = value; }
		}
		#endregion
		#region IWithArguments Members
		IExpressionCollection IWithArguments.Args {
			get { return Arguments; }
		}
		#endregion
		#region IWithArgumentsModifier Members
		/// <summary>
		/// These interface members convert with as, so an argument of another expression type
		/// arrives as null; AddArgument then ignores it, while insert and remove pass the null on
		/// to LiteElementHelper.
		/// </summary>
		void IWithArgumentsModifier.AddArgument(IExpression argument) {
			AddArgument(argument as LiteMetaDataExpression);
		}
		void IWithArgumentsModifier.InsertArgument(int index, IExpression argument) {
			LiteElementHelper.InsertElement(this, ArgumentsList, index, argument as LiteMetaDataExpression);
		}
		void IWithArgumentsModifier.RemoveArgument(IExpression argument) {
			LiteElementHelper.RemoveElement(ArgumentsList, argument as LiteMetaDataExpression);
		}
		#endregion
	}
  #endregion
	#region LiteMetaDataTypeElement
	/// <summary>
	/// Base for type declarations read from metadata: it holds the primary and secondary ancestors,
	/// type parameters, members and nested types, and it supports release and reload of members
	/// through ICachedMemberType.
	/// </summary>
	[Serializable]
	abstract class LiteMetaDataTypeElement : LiteMetaDataMemberElement,
		ITypeElement, ICachedMemberType {
		LiteMetaDataTypeReferenceExpression _PrimaryAncestor;
		LiteTypeReferenceExpressionCollection _SecondaryAncestorsList;
		LiteMemberElementCollection _MembersList;
		LiteTypeParameterCollection _TypeParametersList;
		/// <summary>
		/// Weak reference to the element this one was cloned from when KeepAccessSpecifierTemplate
		/// was set; once that target is collected, IsActivatedGeneric turns false and
		/// GenericTemplate returns null.
		/// </summary>
		WeakReference _GenericTemplate;
		private bool _IsTypeParameter;
		/// <summary>
		/// True while _MembersList does not hold the real members. ReadData and ReleaseMembers set
		/// it, and only ICachedMemberType.SetMembers clears it.
		/// </summary>
		private bool _MembersAreReleased;
		private TypeMembersManager _Manager;
		/// <summary>
		/// Kept apart from _MembersList so nested types survive a release and can be serialized
		/// separately from the other members.
		/// </summary>
		LiteMemberElementCollection _NestedTypeList; // Types in _MembersList
		/// <summary>
		/// When this flag is set and members are released, Accept and GetAllChildren walk only the
		/// nested types instead of triggering a load.
		/// </summary>
		private bool _LoadMembersOnDemand;
		/// <summary>
		/// Guards _MembersAreReleased and the member list during load, release, set, read and
		/// write.
		/// </summary>
		private object _MembersLock = new object();
		#region Constructors
		public LiteMetaDataTypeElement() {
		}
		public LiteMetaDataTypeElement(string name) : base(name) {
		}
		#endregion
		#region Private properties
		LiteTypeReferenceExpressionCollection SecondaryAncestorsList {
			get {
				if(_SecondaryAncestorsList == null)
					_SecondaryAncestorsList = new LiteTypeReferenceExpressionCollection();
				return _SecondaryAncestorsList;
			}
		}
		LiteMemberElementCollection MembersList {
			get {
				if(_MembersList == null)
					_MembersList = new LiteMemberElementCollection();
				return _MembersList;
			}
		}
		LiteMemberElementCollection NestedTypeList {
			get {
				if(_NestedTypeList == null)
					_NestedTypeList = new LiteMemberElementCollection();
				return _NestedTypeList;
			}
		}
		LiteTypeParameterCollection TypeParametersList {
			get {
				if(_TypeParametersList == null)
					_TypeParametersList = new LiteTypeParameterCollection();
				return _TypeParametersList;
			}
		}
		#endregion
		#region Private methods
		/// <summary>
		/// Resolves against ParserServices.SourceTreeResolver using the caller's visited table.
		/// </summary>
		private static bool DescendsFrom(ITypeElement type, string fullTypeName, Hashtable types) {
			return DescendsFrom(ParserServices.SourceTreeResolver, type, fullTypeName, types);
		}
		/// <summary>
		/// Depth-first search over resolved base types by full name. The table records every base
		/// type seen, so each is examined once and cyclic or shared ancestry ends the search.
		/// Example: C derives from B, B from A, looking for "A": B is recorded and does not match,
		/// the recursion into B finds A, and the result is true.
		/// </summary>
		private static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, string fullTypeName, Hashtable types) {
			ITypeElement[] baseTypes = type.GetBaseTypes(resolver);
			if(baseTypes == null)
				return false;
			foreach(ITypeElement baseType in baseTypes) {
				if(!types.ContainsKey(baseType)) {
					types.Add(baseType, baseType);
					if(baseType.FullName == fullTypeName)
						return true;
					if(DescendsFrom(resolver, baseType, fullTypeName, types))
						return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Generic-aware variant: a full-name match counts only if both types are generic and
		/// TypeComparer allows an implicit conversion of their type arguments, or if neither is
		/// generic. When only one side is generic, or the conversion fails, the search goes on into
		/// that base type's own ancestors.
		/// </summary>
		private static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, ITypeElement checkedType, string fullName, Hashtable types) {
			ITypeElement[] baseTypes = type.GetBaseTypes(resolver);
			if(baseTypes == null)
				return false;
			foreach(ITypeElement baseType in baseTypes) {
				if(!types.ContainsKey(baseType)) {
					types.Add(baseType, baseType);
					if(baseType.FullName == fullName) {
						IGenericElement genericBaseType = baseType as IGenericElement;
						IGenericElement genericCheckedType = checkedType as IGenericElement;
						if(genericBaseType != null && genericCheckedType != null) {
							if(TypeComparer.HasImplicitGenericTypeParametersConversion(resolver, genericBaseType, genericCheckedType))
								return true;
						}
						else if(genericBaseType == null && genericCheckedType == null)
							return true;
					}
					if(DescendsFrom(resolver, baseType, checkedType, fullName, types))
						return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Loads only when members were released and a manager is registered; with no manager,
		/// released members stay empty. The manager is called while the lock is held, and C# locks
		/// are reentrant, so a same-thread call back into SetMembers can enter it.
		/// </summary>
		private void LoadMembersIfNeeded() {
			lock(_MembersLock) {
				if(_MembersAreReleased && _Manager != null)
					_Manager.LoadMembers(this);
			}
		}
		/// <summary>
		/// Rebuilds the list in place. Nested types come first, then each element of members that
		/// is a LiteMetaDataMemberElement, reparented to this type, while other node kinds are
		/// skipped. With 2 nested types and 3 incoming nodes of which one is not a member, the list
		/// ends with 4 entries; with null members, only the nested types remain.
		/// </summary>
		private void SetMembersList(NodeList members) {
			if(_MembersList == null)
				_MembersList = new LiteMemberElementCollection();
			else
				_MembersList.Clear();
			if(_NestedTypeList != null)
				_MembersList.AddRange(_NestedTypeList);
			if(members == null)
				return;
			for(int i = 0; i < members.Count; i++) {
				LiteMetaDataMemberElement member = members[i] as LiteMetaDataMemberElement;
				if(member != null) {
					_MembersList.Add(member);
					member.SetParent(this);
				}
			}
		}
		/// <summary>
		/// Members go through the assembly model rather than to the writer. Nested types are taken
		/// out first because WriteData has already written them, and they are put back afterwards.
		/// If the model is not a MetaDataAssemblyModel, no members are written.
		/// </summary>
		void WriteMembers() {
			MetaDataAssemblyModel model = AssemblyModel as MetaDataAssemblyModel;
			if(model == null)
				return;
			RemoveNestedTypes(_MembersList, _NestedTypeList);
			model.WriteMembers(this, _MembersList);
			RestoreNestedTypes(_MembersList, _NestedTypeList);
		}
		/// <summary>
		/// Appends every nested type that is missing from members, so restored nested types end up
		/// after the other members rather than at their old positions.
		/// </summary>
		void RestoreNestedTypes(NodeList members, LiteMemberElementCollection _NestedTypeList) {
			if(members == null || _NestedTypeList == null || _NestedTypeList.Count == 0)
				return;
			for(int i = 0; i < _NestedTypeList.Count; i++) {
				object nestedType = _NestedTypeList[i];
				if(!members.Contains(nestedType))
					members.Add(nestedType);
			}
		}
		/// <summary>
		/// Removes each nested type found in members; an empty or null list on either side leaves
		/// members untouched.
		/// </summary>
		void RemoveNestedTypes(NodeList members, LiteMemberElementCollection nestedTypeList) {
			if(members == null || members.Count == 0 || nestedTypeList == null || nestedTypeList.Count == 0)
				return;
			for(int i = 0; i < nestedTypeList.Count; i++) {
				object nestedType = nestedTypeList[i];
				if(nestedType != null && members.Contains(nestedType))
					members.Remove(nestedType);
			}
		}

		#endregion
		/// <summary>
		/// Visit order is base children, type parameters, primary ancestor, secondary ancestors and
		/// then members. In on-demand mode with released members, only nested types are visited and
		/// no load occurs; otherwise members are loaded first so the visitor sees the real list.
		/// </summary>
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if(_TypeParametersList != null)
				LiteModelUtils.VisitNodeList(_TypeParametersList, visitor);
			if(_PrimaryAncestor != null)
				visitor.Visit(_PrimaryAncestor);
			if(_SecondaryAncestorsList != null)
				LiteModelUtils.VisitNodeList(_SecondaryAncestorsList, visitor);
			if(LoadMembersOnDemand && _MembersAreReleased) {
				if(_NestedTypeList != null)
					LiteModelUtils.VisitNodeList(_NestedTypeList, visitor);
			} else {
				LoadMembersIfNeeded();
				if(_MembersList != null)
					LiteModelUtils.VisitNodeList(_MembersList, visitor);
			}
		}
		IEnumerable<IElement> GetBaseAllChildren() {
			return base.GetAllChildren();
		}
		/// <summary>
		/// Builds the whole list eagerly instead of yielding, so any member load happens when this
		/// is called, not when the result is enumerated; the order matches Accept.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			List<IElement> result = new List<IElement>();
			foreach(IElement element in GetBaseAllChildren())
				if(element != null)
					result.Add(element);
			if(_TypeParametersList != null)
				foreach(IElement element in _TypeParametersList)
					if(element != null)
						result.Add(element);
			if(_PrimaryAncestor != null)
				result.Add(_PrimaryAncestor);
			if(_SecondaryAncestorsList != null)
				foreach(IElement element in _SecondaryAncestorsList)
					if(element != null)
						result.Add(element);
			if(LoadMembersOnDemand && _MembersAreReleased) {
				if(_NestedTypeList != null)
					foreach(IElement element in _NestedTypeList)
						if(element != null)
							result.Add(element);
			} else {
				LoadMembersIfNeeded();
				if(_MembersList != null)
					foreach(IElement element in _MembersList)
						if(element != null)
							result.Add(element);
			}
			return result;
		}
		/// <summary>
		/// Collections are replaced, not appended, and _MembersAreReleased is not copied, so a
		/// clone starts with its members treated as loaded.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if(source == null)
				return;
			base.CloneDataFrom(source, options);
			if(!(source is LiteMetaDataTypeElement))
				return;
			LiteMetaDataTypeElement lite = (LiteMetaDataTypeElement)source;
			// Records the source as the weakly held generic template; the setter ignores this if a
			// template was already recorded.
			if(options.KeepAccessSpecifierTemplate)
				GenericTemplate = lite;
			if(lite._PrimaryAncestor != null)
				SetPrimaryAncestor(lite._PrimaryAncestor.Clone(options) as LiteMetaDataTypeReferenceExpression);
			if(lite._SecondaryAncestorsList != null) {
				_SecondaryAncestorsList = lite._SecondaryAncestorsList.DeepClone(options) as LiteTypeReferenceExpressionCollection;
				SetParent(_SecondaryAncestorsList);
			}
			// Loads the source's members before copying, so a released source does not produce a
			// clone with an empty member list.
			lite.LoadMembersIfNeeded();
			if(lite._MembersList != null) {
				_MembersList = lite._MembersList.DeepClone(options) as LiteMemberElementCollection;
				SetParent(_MembersList);
			}
			if(lite._NestedTypeList != null) {
				_NestedTypeList = lite._NestedTypeList.DeepClone(options) as LiteMemberElementCollection;
				SetParent(_NestedTypeList);
			}
			if(lite._TypeParametersList != null) {
				_TypeParametersList = lite._TypeParametersList.DeepClone(options) as LiteTypeParameterCollection;
				SetParent(_TypeParametersList);
			}
		}
		/// <summary>
		/// Loads members first so that released members can be matched. Candidates are checked in
		/// order (primary ancestor, secondary ancestors, members, type parameters) and only the
		/// first list that holds oldElement is changed. A replaced member is also swapped in the
		/// nested-type list when it is there.
		/// </summary>
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			LoadMembersIfNeeded();
			if(_PrimaryAncestor == oldElement)
				SetPrimaryAncestor(newElement as LiteMetaDataTypeReferenceExpression);
			else
				if(LiteElementHelper.Contains(_SecondaryAncestorsList, oldElement))
					LiteElementHelper.Replace(_SecondaryAncestorsList, oldElement, newElement);
				else
					if(LiteElementHelper.Contains(_MembersList, oldElement)) {
						LiteElementHelper.Replace(_MembersList, oldElement, newElement);
						if(LiteElementHelper.Contains(NestedTypeList, oldElement))
							LiteElementHelper.Replace(NestedTypeList, oldElement, newElement);
					} else
						if(LiteElementHelper.Contains(_TypeParametersList, oldElement))
							LiteElementHelper.Replace(_TypeParametersList, oldElement, newElement);
		}
		/// <summary>
		/// Also reparents the new ancestor; null clears it.
		/// </summary>
		public void SetPrimaryAncestor(LiteMetaDataTypeReferenceExpression ancestor) {
			_PrimaryAncestor = ancestor;
			if(_PrimaryAncestor != null)
				_PrimaryAncestor.SetParent(this);
		}
		public void AddSecondaryAncestor(LiteMetaDataTypeReferenceExpression ancestor) {
			if(ancestor == null)
				return;
			LiteElementHelper.AddElement(this, SecondaryAncestorsList, ancestor);
		}
		public void RemoveSecondaryAncestor(LiteMetaDataTypeReferenceExpression ancestor) {
			LiteElementHelper.RemoveElement(_SecondaryAncestorsList, ancestor);
		}
		public void AddTypeParameter(LiteMetaDataTypeParameterElement typeParameter) {
			if(typeParameter == null)
				return;
			LiteElementHelper.AddElement(this, TypeParametersList, typeParameter);
		}
		public void AddTypeParameters(LiteTypeParameterCollection typeParameters) {
			if(typeParameters == null)
				return;
			LiteElementHelper.AddElements(this, TypeParametersList, typeParameters);
		}
		/// <summary>
		/// Clears before adding, so a null collection leaves the type with no type parameters.
		/// </summary>
		public void SetTypeParameters(LiteTypeParameterCollection typeParameters) {
			TypeParametersList.Clear();
			AddTypeParameters(typeParameters);
		}
		public void RemoveTypeParameter(LiteMetaDataTypeParameterElement typeParameter) {
			LiteElementHelper.RemoveElement(_TypeParametersList, typeParameter);
		}
		/// <summary>
		/// Loads first because a later SetMembers would clear the list and drop a member added
		/// while released. Type members go into both the nested-type list and the member list.
		/// </summary>
		public void AddMember(LiteMetaDataMemberElement member) {
			if(member == null)
				return;
			LoadMembersIfNeeded();
			if(member is ITypeElement)
				LiteElementHelper.AddElement(this, NestedTypeList, member);
			LiteElementHelper.AddElement(this, MembersList, member);
		}
		/// <summary>
		/// Loads first so removal acts on the real members; type members are removed from both
		/// lists.
		/// </summary>
		public void RemoveMember(LiteMetaDataMemberElement member) {
			LoadMembersIfNeeded();
			if(member is ITypeElement)
				LiteElementHelper.RemoveElement(NestedTypeList, member);
			LiteElementHelper.RemoveElement(_MembersList, member);
		}
		/// <summary>
		/// Elements that ElementFilters does not accept as members are ignored.
		/// </summary>
		public override void AddChild(LiteElement element) {
			if(element == null || !ElementFilters.IsMember(element))
				return;
			AddMember(element as LiteMetaDataMemberElement);
		}
		#region ITypeElement Construct members
		public ITypeElement[] GetAllDescendants() {
			return LiteModelUtils.GetAllDescendants(this);
		}
		public ITypeElement[] GetAllDescendants(IElement scope) {
			return LiteModelUtils.GetAllDescendants(this, scope);
		}
		public ITypeElement[] GetAllDescendants(ISourceTreeResolver resolver) {
			return LiteModelUtils.GetAllDescendants(resolver, this);
		}
		public ITypeElement[] GetAllDescendants(ISourceTreeResolver resolver, IElement scope) {
			return LiteModelUtils.GetAllDescendants(resolver, this, scope);
		}
		public ITypeElement GetBaseType() {
			return GetBaseType(ParserServices.SourceTreeResolver);
		}
		/// <summary>
		/// Returns the first type resolved as a base type, or null when the resolver gives none.
		/// </summary>
		public ITypeElement GetBaseType(ISourceTreeResolver resolver) {
			ITypeElement[] baseTypes = GetBaseTypes(resolver);
			return (baseTypes != null && baseTypes.Length > 0) ? baseTypes[0] : null;
		}
		public ITypeElement[] GetBaseTypes() {
			return GetBaseTypes(ParserServices.SourceTreeResolver);
		}
		/// <summary>
		/// Throws on a null resolver rather than falling back to the default one.
		/// </summary>
		public ITypeElement[] GetBaseTypes(ISourceTreeResolver resolver) {
			if(resolver == null)
				throw new ArgumentNullException("resolver");
			return resolver.ResolveBaseTypes(this);
		}
		public ITypeElement[] GetDescendants() {
			return LiteModelUtils.GetDescendants(this);
		}
		public ITypeElement[] GetDescendants(IElement scope) {
			return LiteModelUtils.GetDescendants(this, scope);
		}
		public ITypeElement[] GetDescendants(ISourceTreeResolver resolver) {
			return LiteModelUtils.GetDescendants(resolver, this);
		}
		public ITypeElement[] GetDescendants(ISourceTreeResolver resolver, IElement scope) {
			return LiteModelUtils.GetDescendants(resolver, this, scope);
		}
		/// <summary>
		/// Full-name equality or descent by name only, so generic arguments are not compared; the
		/// Type overload relies on the reflection FullName matching the model's naming.
		/// </summary>
		public override bool Is(string fullTypeName) {
			return (FullName == fullTypeName || DescendsFrom(fullTypeName));
		}
		public override bool Is(ITypeElement type) {
			if(type == null)
				return false;
			return Is(type.FullName);
		}
		public override bool Is(Type type) {
			if(type == null)
				return false;
			return Is(type.FullName);
		}
		public override bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			return (FullName == fullTypeName || DescendsFrom(resolver, fullTypeName));
		}
		public bool Is(ISourceTreeResolver resolver, ITypeElement type) {
			if(type == null)
				return false;
			return Is(resolver, type.FullName);
		}
		public bool Is(ISourceTreeResolver resolver, Type type) {
			if(type == null)
				return false;
			return Is(resolver, type.FullName);
		}
		public bool DescendsFrom(string fullTypeName) {
			return DescendsFrom(this, fullTypeName);
		}
		/// <summary>
		/// Unlike the string overloads, this one uses the generic-aware search, with the default
		/// source tree resolver.
		/// </summary>
		public bool DescendsFrom(ITypeElement type) {
			if(type == null)
				return false;
			return DescendsFrom(ParserServices.SourceTreeResolver, type);
		}
		public bool DescendsFrom(Type type) {
			if(type == null)
				return false;
			return DescendsFrom(type.FullName);
		}
		/// <summary>
		/// Goes to the public static overload, which starts a fresh visited table.
		/// </summary>
		public bool DescendsFrom(ISourceTreeResolver resolver, string fullTypeName) {
			return DescendsFrom(resolver, this, fullTypeName);
		}
		public bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type) {
			if(type == null)
				return false;
			return DescendsFrom(resolver, this, type, type.FullName, new Hashtable());
		}
		public bool DescendsFrom(ISourceTreeResolver resolver, Type type) {
			if(type == null)
				return false;
			return DescendsFrom(resolver, type.FullName);
		}
		#endregion
		#region ITypeElement  Members
		public IMemberElement FindMember(string name) {
			return FindMember(name, true);
		}
		public IMemberElement FindMember(string name, bool searchInAncestors) {
			return FindMember(name, ElementFilters.Member, searchInAncestors);
		}
		public IMemberElement FindMember(string name, IElementFilter filter, bool searchInAncestors) {
			return LiteModelUtils.FindMember(this, name, filter, searchInAncestors);
		}
		public IMemberElementCollection FindMembers(string name) {
			return FindMembers(name, true);
		}
		public IMemberElementCollection FindMembers(ISourceTreeResolver resolver, string name) {
			return FindMembers(resolver, name, ElementFilters.Member, true);
		}
		public IMemberElementCollection FindMembers(string name, bool searchInAncestors) {
			return FindMembers(name, ElementFilters.Member, searchInAncestors);
		}
		public IMemberElementCollection FindMembers(string name, IElementFilter filter, bool searchInAncestors) {
			return LiteModelUtils.FindMembers(this, name, filter, searchInAncestors);
		}
		public IMemberElementCollection FindMembers(ISourceTreeResolver resolver, string name, IElementFilter filter, bool searchInAncestors) {
			return LiteModelUtils.FindMembers(resolver, this, name, filter, searchInAncestors);
		}
		/// <summary>
		/// Order is base data, primary ancestor, secondary ancestors, type parameters,
		/// IsTypeParameter, nested types, then members through the model. Holding the lock keeps a
		/// release or load from changing the lists mid-write.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			lock(_MembersLock) {
				base.WriteData(writer);
				Write(writer, _PrimaryAncestor);
				Write(writer, _SecondaryAncestorsList);
				Write(writer, _TypeParametersList);
				writer.Write(_IsTypeParameter);
				Write(writer, _NestedTypeList);
				WriteMembers();
			}
		}
		public override void ReadData(BinaryReader reader) {
			lock(_MembersLock) {
				base.ReadData(reader);
				PrimaryAncestor = (LiteMetaDataTypeReferenceExpression)Read(reader);
				this.ReadElements(ref _SecondaryAncestorsList, reader);
				this.ReadElements(ref _TypeParametersList, reader);
				_IsTypeParameter = reader.ReadBoolean();
				this.ReadElements(ref _NestedTypeList, reader);
				// Members are not in the stream, so the type is marked released and the first
				// Members access asks the manager to load them.
				_MembersAreReleased = true;
			}
		}
		#endregion
		#region Construct Members
		/// <summary>
		/// Each call starts a new visited table, so repeated checks do not share state.
		/// </summary>
		public static bool DescendsFrom(ITypeElement type, string fullTypeName) {
			Hashtable types = new Hashtable();
			return DescendsFrom(ParserServices.SourceTreeResolver, type, fullTypeName, types);
		}
		public static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, string fullTypeName) {
			Hashtable types = new Hashtable();
			return DescendsFrom(resolver, type, fullTypeName, types);
		}
		#endregion
		#region Properties impl
		public ITypeReferenceExpression PrimaryAncestor {
			get { return _PrimaryAncestor; }
			set { SetPrimaryAncestor(value as LiteMetaDataTypeReferenceExpression); }
		}
		public ITypeReferenceExpressionCollection SecondaryAncestors {
			get {
				if(_SecondaryAncestorsList == null)
					return EmptyLiteElements.EmptyITypeReferenceExpressionCollection;
				return _SecondaryAncestorsList;
			}
		}
		/// <summary>
		/// Loads released members, reports the access to the manager, and returns a shared empty
		/// collection when no list was ever created.
		/// </summary>
		public IMemberElementCollection Members {
			get {
				LoadMembersIfNeeded();
				if (_Manager != null)
          _Manager.UpdatePriority(this);
        if(_MembersList == null)
					return EmptyLiteElements.EmptyIMemberElementCollection;
				return _MembersList;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override bool IsTypeDeclaration {
			get {
				return true;
			}
		}
		public ITypeParameterCollection TypeParameters {
			get {
				if(_TypeParametersList == null)
					return EmptyLiteElements.EmptyITypeParameterCollection;
				return _TypeParametersList;
			}
			set {
				SetTypeParameters(value as LiteTypeParameterCollection);
			}
		}
		/// <summary>
		/// TypeParametersList is never null because it creates the list, so reading IsGeneric
		/// allocates an empty list on a type that has none.
		/// </summary>
		public bool IsGeneric	{
			get	{
				return TypeParametersList != null && TypeParametersList.Count > 0;
			}
		}
		/// <summary>
		/// True only while a template was recorded and its weak target is still alive.
		/// </summary>
		public virtual bool IsActivatedGeneric	{
			get	{
				return _GenericTemplate != null && _GenericTemplate.IsAlive;
			}
		}
		public bool IsTypeParameter {
			get { return _IsTypeParameter; }
			set { _IsTypeParameter = value; }
		}
		public bool LoadMembersOnDemand {
			get { return _LoadMembersOnDemand; }
			set { _LoadMembersOnDemand = value; }
		}
		/// <summary>
		/// Null clears the template; a non-null value is stored only when none is recorded, so
		/// setting A and then B keeps A.
		/// </summary>
		public virtual IGenericElement GenericTemplate	{
			get	{
				if(IsActivatedGeneric)
					return _GenericTemplate.Target as IGenericElement;
				else
					return null;
			}
			set	{
				if(value == null)
					_GenericTemplate = null;	
				else if(_GenericTemplate == null)
					_GenericTemplate = new WeakReference(value);
			}
		}
		/// <summary>
		/// Until a manager is registered, LoadMembersIfNeeded cannot restore released members.
		/// </summary>
		public void RegisterManager(TypeMembersManager manager) {
			_Manager = manager;
		}
		#endregion
		#region ICachedMemberType Members
		/// <summary>
		/// Types of this kind always allow their members to be released.
		/// </summary>
		bool ICachedMemberType.CanReleaseMembers() {
			return true;
		}
		/// <summary>
		/// Marks members released only when a list exists; nested types leave _MembersList but stay
		/// in _NestedTypeList.
		/// </summary>
		void ICachedMemberType.ReleaseMembers() {
			lock(_MembersLock) {
				if(_MembersList != null) {
					_MembersList.Clear();
					_MembersAreReleased = true;
				};
			}
		}
		/// <summary>
		/// A call when members are not released, or with null, does nothing. The collection is cast
		/// to NodeList, so any other collection type throws InvalidCastException.
		/// </summary>
		void ICachedMemberType.SetMembers(IElementCollection members) {
			lock(_MembersLock) {
				if(!_MembersAreReleased || members == null)
					return;
				_MembersAreReleased = false;
				SetMembersList((NodeList)members);
			}
		}
		ITextRangeCollection ICachedMemberType.GetRangesInFile(string fileName) {
			return null;
		}
		List<string> ICachedMemberType.GetFiles() {
			return null;
		}
		bool ICachedMemberType.MembersAreReleased {
			get {
				lock(_MembersLock) {
					return _MembersAreReleased;
				}
			}
		}
		/// <summary>
		/// Reads the flag without taking _MembersLock.
		/// </summary>
		bool ICachedMemberType.MembersAreReleasedWithoutLock {
			get { return _MembersAreReleased; }
		}
		IMemberElementCollection ICachedMemberType.Members {
			get { return Members; }
		}
		TypeMembersManager ICachedMemberType.MembersManager {
			get { return _Manager; }
		}
		string ICachedMemberType.FullName {
			get { return FullName; }
		}
		#endregion
		#region IGenericElementModifier Members
		/// <summary>
		/// Converts with as, so a parameter of another type arrives as null; AddTypeParameter and
		/// RemoveTypeParameter go through the same helpers as the public methods.
		/// </summary>
		void IGenericElementModifier.AddTypeParameter(ITypeParameter typeParameter) {
			AddTypeParameter(typeParameter as LiteMetaDataTypeParameterElement);
		}
		void IGenericElementModifier.InsertTypeParameter(int index, ITypeParameter typeParameter) {
			LiteElementHelper.InsertElement(this, TypeParametersList, index, typeParameter as LiteMetaDataTypeParameterElement);
		}
		void IGenericElementModifier.RemoveTypeParameter(ITypeParameter typeParameter) {
			RemoveTypeParameter(typeParameter as LiteMetaDataTypeParameterElement);
		}
		#endregion
		#region ITypeElementModifier Members
		/// <summary>
		/// Each modifier call converts with as, so an argument of another implementation reaches
		/// the public methods as null, which the add methods ignore.
		/// </summary>
		void ITypeElementModifier.SetPrimaryAncestor(ITypeReferenceExpression type) {
			SetPrimaryAncestor(type as LiteMetaDataTypeReferenceExpression);
		}
		void ITypeElementModifier.AddSecondaryAncestor(ITypeReferenceExpression type) {
			AddSecondaryAncestor(type as LiteMetaDataTypeReferenceExpression);
		}
		void ITypeElementModifier.AddMember(IMemberElement member) {
			AddMember(member as LiteMetaDataMemberElement);
		}
		void ITypeElementModifier.RemoveMember(IMemberElement member) {
			RemoveMember(member as LiteMetaDataMemberElement);
		}
		#endregion
	}
	#endregion
}
