/*
 * Models a parsed type declaration in a lightweight source model: its ancestors, type parameters,
 * members and nested types, along with inheritance queries and binary persistence. Inheritance
 * checks resolve base types through an ISourceTreeResolver and walk them depth first, with a
 * Hashtable of visited types so that each base type is examined once per query. Members can be
 * released from memory and later reloaded through a registered TypeMembersManager. Wherever this
 * class locks, it takes the manager's priority lock first and _MembersLock second. Nested types
 * are kept in their own list as well as in the member list, so they stay reachable while members
 * are released, and WriteData and ReadData must keep the same field order.
 */
using System;
using System.IO;
using System.ComponentModel;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	abstract class LiteTypeElement : LiteMemberElement, ITypeElement, ICachedMemberType, ITypeElementModifier, IGenericElementModifier {
		/// <summary>
		/// Set through SetPrimaryAncestor, which also makes this type its parent; AddChild fills it
		/// with the first type reference that arrives.
		/// </summary>
		LiteTypeReferenceExpression _PrimaryAncestor;
		/// <summary>
		/// Stays null until the SecondaryAncestorsList property first creates it; the public
		/// SecondaryAncestors getter returns a shared empty collection instead of allocating.
		/// </summary>
		LiteTypeReferenceExpressionCollection _SecondaryAncestorsList;
		/// <summary>
		/// Holds every member, including the nested types, which SetMembersList and AddMember place
		/// here too; ReleaseMembers clears it without setting it to null.
		/// </summary>
		LiteMemberElementCollection _MembersList;
		LiteTypeParameterCollection _TypeParametersList; // (e.g. List<T>)
		/// <summary>
		/// Nested types are tracked apart from the members so Accept and GetAllChildren can still
		/// reach them while _MembersList is released; WriteMembers leaves them out of the member
		/// block because WriteData writes this list on its own.
		/// </summary>
		LiteMemberElementCollection _NestedTypeList;
		/// <summary>
		/// A weak reference, so an activated generic does not keep its template alive; once the
		/// template is collected, IsActivatedGeneric turns false and GenericTemplate returns null.
		/// </summary>
		WeakReference _GenericTemplate = null;
		bool _IsTypeParameter;
		/// <summary>
		/// True while the member list is emptied and waiting to be reloaded; only
		/// ICachedMemberType.SetMembers sets it back to false.
		/// </summary>
		[NonSerialized]
		bool _MembersAreReleased;
		/// <summary>
		/// Assigned by RegisterManager. While it is null, each locking site locks a freshly created
		/// object that no other thread can hold, so only _MembersLock actually serializes access.
		/// </summary>
		[NonSerialized]
		TypeMembersManager _Manager;
		/// <summary>
		/// Inner lock for the member state, always taken after the manager's priority lock so that
		/// every site acquires the two locks in the same order.
		/// </summary>
		private object _MembersLock = new object();

		public LiteTypeElement() { }
		public LiteTypeElement(string name)
			: base(name) {
		}

		#region Private
		static bool DescendsFrom(ITypeElement type, string fullTypeName, Hashtable types) {
			return DescendsFrom(type, type, fullTypeName, types);
		}
		static bool DescendsFrom(ITypeElement start, ITypeElement type, string fullTypeName, Hashtable types) {
			SourceTreeResolver resolver = ParserServices.SourceTreeResolver as SourceTreeResolver;
			if (resolver != null)
				start = resolver.GetParentOrCurrentType(start);
			return DescendsFrom(resolver, start, type, fullTypeName, types);
		}
		/// <summary>
		/// Chooses the start type, which the walk uses to skip base types that are the start itself
		/// or share its generic template; with a SourceTreeResolver the start becomes whatever
		/// GetParentOrCurrentType returns.
		/// </summary>
		static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, string fullTypeName, Hashtable types) {
			ITypeElement start = type;
			SourceTreeResolver sourceTreeResolver = resolver as SourceTreeResolver;
			if (sourceTreeResolver != null)
				start = sourceTreeResolver.GetParentOrCurrentType(start);
			return DescendsFrom(resolver, start, type, fullTypeName, types);
		}
		static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement start, ITypeElement type, string fullTypeName, Hashtable types) {
			ITypeElement[] baseTypes = type.GetBaseTypes(resolver);
			if (baseTypes == null)
				return false;

			foreach (ITypeElement baseType in baseTypes) {
				if (types.ContainsKey(baseType))
					continue;
				if (CheckSameTypeReferenceOrGenericTemplate(baseType, start))
					continue;

				types.Add(baseType, baseType);
				if (baseType.FullName == fullTypeName)
					return true;
				else if (DescendsFrom(resolver, start, baseType, fullTypeName, types))
					return true;
			}

			return false;
		}
		/// <summary>
		/// Generic-aware entry point: the target's full name selects candidates, and the generic
		/// check in the overload below decides whether a candidate counts.
		/// </summary>
		static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, ITypeElement checkedType, Hashtable types) {
			ITypeElement start = type;
			SourceTreeResolver sourceTreeResolver = resolver as SourceTreeResolver;
			if (sourceTreeResolver != null)
				start = sourceTreeResolver.GetParentOrCurrentType(start);
			return DescendsFrom(resolver, start, type, checkedType, checkedType.FullName, types);
		}
		/// <summary>
		/// A base type with the matching full name counts only if TypeComparer accepts an implicit
		/// conversion of its type arguments to those of checkedType, or if both generic views are
		/// null. A name match that fails this test is not final: the walk still recurses into that
		/// base type.
		/// </summary>
		static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement start, ITypeElement type, ITypeElement checkedType, string fullName, Hashtable types) {
			ITypeElement[] baseTypes = type.GetBaseTypes(resolver);
			if (baseTypes == null)
				return false;

			foreach (ITypeElement baseType in baseTypes) {
				if (types.ContainsKey(baseType))
					continue;
				if (CheckSameTypeReferenceOrGenericTemplate(baseType, start))
					continue;

				types.Add(baseType, baseType);
				if (baseType.FullName == fullName) {
					IGenericElement firstGenericElement = baseType;
					IGenericElement secondGenericElement = checkedType;
					if (firstGenericElement != null && secondGenericElement != null) {
						if (TypeComparer.HasImplicitGenericTypeParametersConversion(resolver, firstGenericElement, secondGenericElement))
							return true;
					}
					else if (firstGenericElement == null && secondGenericElement == null)
						return true;
				}
				if (DescendsFrom(resolver, start, baseType, checkedType, fullName, types))
					return true;
			}

			return false;
		}
		/// <summary>
		/// Asks the manager to reload the members only when they are released and a manager exists;
		/// without a manager a released type stays empty. Monitor locks are reentrant, so a reload
		/// that locks again on the same thread does not block itself.
		/// </summary>
		private void LoadMembersIfNeeded() {
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					if (_MembersAreReleased && _Manager != null) {
						_Manager.LoadMembers(this);
					}
				}
			}
		}
		/// <summary>
		/// Rebuilds the member list with the nested types first, followed by every
		/// LiteMemberElement in members, each reparented to this type; entries of any other kind
		/// are dropped. Example: nested [N] and members [F, M] give [N, F, M]. A null members
		/// argument leaves only the nested types.
		/// </summary>
		private void SetMembersList(NodeList members) {
			if (_MembersList == null)
				_MembersList = new LiteMemberElementCollection();
			else
				_MembersList.Clear();
			if (_NestedTypeList != null) {
				_MembersList.AddRange(_NestedTypeList);
			}
			if (members == null)
				return;
			for (int i = 0; i < members.Count; i++) {
				LiteMemberElement member = members[i] as LiteMemberElement;
				if (member != null) {
					_MembersList.Add(member);
					member.SetParent(this);
				}
			}
		}
		/// <summary>
		/// The leading boolean tells ReadMembers which layout follows. Nested types are taken out
		/// of the live list for the write, because WriteData has already stored them, and are put
		/// back afterwards.
		/// </summary>
		private void WriteMembers(NodeList members, BinaryWriter writer) {
			writer.Write(ProjectSourceModelCache.UseSeparateMembersStorage);

			RemoveNestedTypes(members, _NestedTypeList);

			if (!ProjectSourceModelCache.UseSeparateMembersStorage) {
				LiteElement.Write(writer, _MembersList);
				RestoreNestedTypes(members, _NestedTypeList);
				return;
			}

			ProjectElement project = Project as ProjectElement;
			if (project == null)
				return;
			if (project.SourceModel == null)
				return;
			project.SourceModel.WriteMembers(this, members, writer);

			RestoreNestedTypes(members, _NestedTypeList);
		}
		/// <summary>
		/// Appends each nested type that members lacks, at the end. Example: [N, F] becomes [F]
		/// during a write and [F, N] after this restore, so nested types can change position across
		/// a round trip.
		/// </summary>
		private void RestoreNestedTypes(NodeList members, LiteMemberElementCollection _NestedTypeList) {
			if (members == null || _NestedTypeList == null || _NestedTypeList.Count == 0)
				return;
			
			for (int i=0; i < _NestedTypeList.Count; i++) {
				object obj = _NestedTypeList[i];
				if (!members.Contains(obj))
					members.Add(obj);
			}
		}
		/// <summary>
		/// Removes nested types by membership test; null entries are skipped.
		/// </summary>
		private void RemoveNestedTypes(NodeList members, LiteMemberElementCollection nestedTypeList) {
			if (members == null || members.Count == 0 || nestedTypeList == null || nestedTypeList.Count == 0)
				return;
			
			for (int i = 0; i < nestedTypeList.Count; i++)
			{
				object obj = nestedTypeList[i];
				if (obj != null)
				{
					if (members.Contains(obj))
						members.Remove(obj);
				}
			}
		}
		/// <summary>
		/// Mirrors WriteMembers. The inline layout reads the collection and appends the nested
		/// types, which ReadData has already read. With separate storage the project's source model
		/// supplies the members; under LoadMembersOnDemand that result is not kept and the type is
		/// only marked released, so the members load later through the manager.
		/// </summary>
		private void ReadMembers(BinaryReader reader) {
			bool separateMembersStorage = reader.ReadBoolean();
			if (!separateMembersStorage) {
				ReadMemberElements<LiteMemberElementCollection>(ref _MembersList, reader);
				RestoreNestedTypes(_MembersList, _NestedTypeList);
				return;
			}

			LiteDataReader dataReader = reader as LiteDataReader;
			if (dataReader == null)
				return;
			if (dataReader.Project == null)
				return;
			if (dataReader.Project.SourceModel == null)
				return;
			NodeList members = dataReader.Project.SourceModel.ReadMembers(this, reader);
			if (ProjectSourceModelCache.LoadMembersOnDemand)
				_MembersAreReleased = true;
			else
				SetMembersList(members);
		}
		/// <summary>
		/// Collects the full names of the non-null constraints; it returns an empty list when the
		/// parameter or its constraints are missing.
		/// </summary>
		List<string> GetConstraintsNames(ITypeParameter typeParameter) {
			List<string> names = new List<string>();
			if (typeParameter == null)
				return names;
			ITypeParameterConstraintCollection constraints = typeParameter.Constraints;
			if (constraints == null || constraints.Count == 0)
				return names;
			foreach (ITypeParameterConstraint constraint in constraints) {
				if (constraint == null)
					continue;
				names.Add(constraint.FullName);
			}

			return names;
		}
		/// <summary>
		/// Adds to the first parameter each constraint of the second whose full name the first
		/// lacks. Example: first {class}, second {class, IDisposable}: only IDisposable is added.
		/// Only Lite implementations can be merged; other parameter or constraint types are
		/// skipped.
		/// </summary>
		void MergeConstraints(ITypeParameter firstParameter, ITypeParameter secondParameter) {
			if (firstParameter == null || secondParameter == null)
				return;
			
			LiteTypeParameterElement liteFirstParameter = firstParameter as LiteTypeParameterElement;
			if (liteFirstParameter == null)
				return;

			List<string> names = GetConstraintsNames(firstParameter);
			if (names == null)
				return;
			
			ITypeParameterConstraintCollection secondConstraints = secondParameter.Constraints;
			if (secondConstraints == null || secondConstraints.Count == 0)
				return;
			
			foreach (ITypeParameterConstraint constraint in secondConstraints) {
				if (constraint == null)
					continue;
				if (names.Contains(constraint.FullName))
					continue;
				
				LiteTypeParameterConstraintElement liteConstraint = constraint as LiteTypeParameterConstraintElement;
				if (liteConstraint == null)
					continue;

				liteFirstParameter.AddConstraint(liteConstraint);
			}
		}
		/// <summary>
		/// Reference comparisons only. Only the first argument's template is consulted, so the test
		/// is asymmetric: an instantiation compared with its template gives true, while the
		/// template compared with its instantiation gives false unless the two references are
		/// identical.
		/// </summary>
		internal static bool CheckSameTypeReferenceOrGenericTemplate(ITypeElement first, ITypeElement second) {
			if (first == null || second == null)
				return false;

			if (first == second)
				return true;

			return first.GenericTemplate != null && (first.GenericTemplate == second || first.GenericTemplate == second.GenericTemplate);
		}

		#endregion

		[EditorBrowsable(EditorBrowsableState.Never)]
		internal void AddParameterConstraints(ITypeParameter typeParameter) {
			if (typeParameter == null)
				return;
			ITypeParameterCollection typeParameters = TypeParameters;
			if (typeParameters == null || typeParameters.Count == 0)
				return;

			foreach (ITypeParameter parameter in typeParameters) {
				if (parameter == null)
					continue;
				if (LiteModelUtils.NamesMatch(parameter, typeParameter))
					MergeConstraints(parameter, typeParameter);
			}
		}

		/// <summary>
		/// Visits type parameters, the primary ancestor, secondary ancestors and then members, the
		/// same order GetAllChildren uses. A released type under on-demand loading visits only its
		/// nested types, so a visit does not force a reload; otherwise members are loaded and
		/// visited under both locks.
		/// </summary>
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if (_TypeParametersList != null)
				LiteModelUtils.VisitNodeList(_TypeParametersList, visitor);
			if (_PrimaryAncestor != null)
				visitor.Visit(_PrimaryAncestor);
			if (_SecondaryAncestorsList != null)
				LiteModelUtils.VisitNodeList(_SecondaryAncestorsList, visitor);
			if (ProjectSourceModelCache.LoadMembersOnDemand && _MembersAreReleased) {
				if (_NestedTypeList != null)
					LiteModelUtils.VisitNodeList(_NestedTypeList, visitor);
				return;
			}
			LoadMembersIfNeeded();
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					if (_MembersList != null)
						LiteModelUtils.VisitNodeList(_MembersList, visitor);
				}
			}
		}

		IEnumerable<IElement> GetBaseAllChildren() {
			return base.GetAllChildren();
		}
		/// <summary>
		/// Returns a new list instead of a live view: base children, type parameters, ancestors and
		/// then either the nested types only (released under on-demand loading) or the loaded
		/// members copied under both locks. Null entries are left out.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			List<IElement> children = new List<IElement>();

			foreach (IElement element in GetBaseAllChildren()) {
				if (element == null)
					continue;
				children.Add(element);
			}

			if (_TypeParametersList != null) {
				foreach (IElement parameter in _TypeParametersList) {
					if (parameter != null)
						children.Add(parameter);
				}
			}
			if (_PrimaryAncestor != null)
				children.Add(_PrimaryAncestor);
			if (_SecondaryAncestorsList != null) {
				foreach (IElement ancestor in _SecondaryAncestorsList) {
					if (ancestor != null)
						children.Add(ancestor);
				}
			}
			if (ProjectSourceModelCache.LoadMembersOnDemand && _MembersAreReleased) {
				if (_NestedTypeList != null) {
					foreach (IElement element in _NestedTypeList) {
						if (element != null)
							children.Add(element);
					}
				}
			} else {
				LoadMembersIfNeeded();
				object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
				lock (priorityObject) {
					lock (_MembersLock) {
						if (_MembersList != null) {
							foreach (IElement member in _MembersList) {
								if (member != null)
									children.Add(member);
							}
						}
					}
				}
			}

			return children;
		}
		/// <summary>
		/// Produces a deep copy. KeepAccessSpecifierTemplate makes the source this clone's generic
		/// template, but only if no template is set yet, because the setter ignores later non-null
		/// values. The source's members are loaded first, so cloning a released type still copies
		/// its members.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if (source == null) return;
			base.CloneDataFrom(source, options);

			if (!(source is LiteTypeElement)) return;

			LiteTypeElement type = (LiteTypeElement)source;
			if (options.KeepAccessSpecifierTemplate)
				GenericTemplate = type;
			if (type._PrimaryAncestor != null)
				SetPrimaryAncestor(type._PrimaryAncestor.Clone(options) as LiteTypeReferenceExpression);
			if (type._SecondaryAncestorsList != null) {
				_SecondaryAncestorsList = type._SecondaryAncestorsList.DeepClone(options) as LiteTypeReferenceExpressionCollection;
				SetParent(_SecondaryAncestorsList);
			}
			type.LoadMembersIfNeeded();
			if (type._MembersList != null) {
				_MembersList = type._MembersList.DeepClone(options) as LiteMemberElementCollection;
				SetParent(_MembersList);
			}
			if (type._NestedTypeList != null) {
				_NestedTypeList = type._NestedTypeList.DeepClone(options) as LiteMemberElementCollection;
				SetParent(_NestedTypeList);
			}
			if (type._TypeParametersList != null) {
				_TypeParametersList = type._TypeParametersList.DeepClone(options) as LiteTypeParameterCollection;
				SetParent(_TypeParametersList);
			}
		}
		/// <summary>
		/// Loads the members first so a released member can be found, then replaces in the first
		/// list that contains oldElement: primary, secondary, members, type parameters. A nested
		/// type is also replaced in the nested list to keep both lists in step; when nothing
		/// matches, nothing happens.
		/// </summary>
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			LoadMembersIfNeeded();
			if (_PrimaryAncestor == oldElement) {
				SetPrimaryAncestor(newElement as LiteTypeReferenceExpression);
				return;
			}
			if (LiteElementHelper.Contains(_SecondaryAncestorsList, oldElement)){
				LiteElementHelper.Replace(_SecondaryAncestorsList, oldElement, newElement);
				return;
			}
			if (LiteElementHelper.Contains(_MembersList, oldElement)) {
				LiteElementHelper.Replace(_MembersList, oldElement, newElement);
				if (LiteElementHelper.Contains(NestedTypeList, oldElement))
					LiteElementHelper.Replace(NestedTypeList, oldElement, newElement);
				return;
			}
			if (LiteElementHelper.Contains(_TypeParametersList, oldElement)) {
				LiteElementHelper.Replace(_TypeParametersList, oldElement, newElement);
				return;
			}
		}

		/// <summary>
		/// A null ancestor clears the primary ancestor; a non-null one is reparented to this type.
		/// </summary>
		public void SetPrimaryAncestor(LiteTypeReferenceExpression ancestor) {
			_PrimaryAncestor = ancestor;
			if (_PrimaryAncestor != null)
				_PrimaryAncestor.SetParent(this);
		}
		public void AddSecondaryAncestor(LiteTypeReferenceExpression ancestor) {
			if (ancestor == null)
				return;
			LiteElementHelper.AddElement(this, SecondaryAncestorsList, ancestor);
		}

		public void RemoveSecondaryAncestor(LiteTypeReferenceExpression ancestor) {
			LiteElementHelper.RemoveElement(_SecondaryAncestorsList, ancestor);
		}
		public void AddTypeParameter(LiteTypeParameterElement typeParameter) {
			if (typeParameter == null)
				return;
			LiteElementHelper.AddElement(this, TypeParametersList, typeParameter);
		}
		public void AddTypeParameters(LiteTypeParameterCollection typeParameters) {
			if (typeParameters == null)
				return;
			LiteElementHelper.AddElements(this, TypeParametersList, typeParameters);
		}
		/// <summary>
		/// Replaces the parameters; a null collection leaves the list empty.
		/// </summary>
		public void SetTypeParameters(LiteTypeParameterCollection typeParameters) {
			TypeParametersList.Clear();
			AddTypeParameters(typeParameters);
		}
		public void RemoveTypeParameter(LiteTypeParameterElement typeParameter) {
			LiteElementHelper.RemoveElement(_TypeParametersList, typeParameter);
		}
		public void AddMember(LiteMemberElement member) {
			if (member == null)
				return;
			// When members are released, a nested type is only recorded so it stays visible, and it
			// is merged into the list on the next load; any other member loads the members first,
			// so that the load does not drop it.
			if (ProjectSourceModelCache.LoadMembersOnDemand && _MembersAreReleased) {
				if (member is ITypeElement) {
					LiteElementHelper.AddElement(this, NestedTypeList, member);
					return;
				}
			}
			// After the load, a nested type goes into both lists, the same layout SetMembersList
			// builds.
			LoadMembersIfNeeded();
			if (member is ITypeElement)
				LiteElementHelper.AddElement(this, NestedTypeList, member);
			LiteElementHelper.AddElement(this, MembersList, member);
		}
		public void RemoveMember(LiteMemberElement member) {
			// Loads first so the removal acts on the loaded list and not on the emptied one that a
			// later reload would refill.
			LoadMembersIfNeeded();
			if (member is ITypeElement)
				LiteElementHelper.RemoveElement(NestedTypeList, member);
			LiteElementHelper.RemoveElement(_MembersList, member);
		}
		/// <summary>
		/// Routes a parsed child by kind. Members go to AddMember; type parameters only merge
		/// constraints; type references are taken in arrival order, the first becoming the primary
		/// ancestor and the rest secondary ones. Any other kind is ignored.
		/// </summary>
		public override void AddChild(LiteElement element) {
			if (element == null)
				return;
			if (ElementFilters.IsMember(element)) {
				AddMember(element as LiteMemberElement);
				return;
			}
			if (element is ITypeParameter) {
				AddParameterConstraints(element as ITypeParameter); return;
			}
			if (element is LiteTypeReferenceExpression) {
				if (_PrimaryAncestor == null)
					SetPrimaryAncestor((LiteTypeReferenceExpression)element);
				else
					AddSecondaryAncestor((LiteTypeReferenceExpression)element);
			}
		}
		#region ITypeElement implementation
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
		/// Takes the first entry of the resolved base types, or null when the resolver returns
		/// none.
		/// </summary>
		public ITypeElement GetBaseType(ISourceTreeResolver resolver) {
			ITypeElement[] types = GetBaseTypes(resolver);
			if (types != null && types.Length > 0)
				return types[0];
			return null;
		}
		public ITypeElement[] GetBaseTypes() {
			return GetBaseTypes(ParserServices.SourceTreeResolver);
		}
		public ITypeElement[] GetBaseTypes(ISourceTreeResolver resolver) {
			// The parameterless overloads pass ParserServices.SourceTreeResolver, so they throw
			// here too when that resolver is null.
			if (resolver == null) throw new ArgumentNullException("resolver");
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
		#endregion
		#region IMemberElement implementation
		/// <summary>
		/// The type itself counts as a match; DescendsFrom alone checks only the ancestors.
		/// </summary>
		public override bool Is(string fullTypeName) {
			return FullName == fullTypeName || DescendsFrom(fullTypeName);
		}
		/// <summary>
		/// Compares by full name only and does not take the generic-aware path used by
		/// DescendsFrom(ITypeElement).
		/// </summary>
		public override bool Is(ITypeElement type) {
			if (type == null)
				return false;
			return Is(type.FullName);
		}
		public override bool Is(Type type) {
			if (type == null)
				return false;
			return Is(type.FullName);
		}
		public override bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			return FullName == fullTypeName || DescendsFrom(resolver, fullTypeName);
		}
		public bool Is(ISourceTreeResolver resolver, ITypeElement type) {
			if (type == null)
				return false;
			return Is(resolver, type.FullName);
		}
		public bool Is(ISourceTreeResolver resolver, Type type) {
			if (type == null)
				return false;
			return Is(resolver, type.FullName);
		}
		#endregion

		public bool DescendsFrom(string fullTypeName) {
			return DescendsFrom(this, fullTypeName);
		}
		/// <summary>
		/// Uses the generic-aware walk, so a matching name with incompatible type arguments does
		/// not count.
		/// </summary>
		public bool DescendsFrom(ITypeElement type) {
			if (type == null)
				return false;
			return DescendsFrom(ParserServices.SourceTreeResolver, type);
		}
		public bool DescendsFrom(Type type) {
			if (type == null)
				return false;
			return DescendsFrom(type.FullName);
		}
		public bool DescendsFrom(ISourceTreeResolver resolver, string fullTypeName) {
			return DescendsFrom(resolver, this, fullTypeName);
		}
		public bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type) {
			if (type == null)
				return false;
			// Each query gets its own visited table, so results do not depend on earlier queries.
			return DescendsFrom(resolver, this, type, new Hashtable());
		}
		public bool DescendsFrom(ISourceTreeResolver resolver, Type type) {
			if (type == null)
				return false;
			return DescendsFrom(resolver, type.FullName);
		}
		/// <summary>
		/// Defaults to searching ancestors with the Member filter; the lookup itself is done in
		/// LiteModelUtils.
		/// </summary>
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
		/// From now on the locking sites lock the manager's priority object instead of a fresh one,
		/// and Members reports each access to the manager.
		/// </summary>
		public void RegisterManager(TypeMembersManager manager) {
			_Manager = manager;
		}
		/// <summary>
		/// The write order is the binary format and must match ReadData: base data, the
		/// type-parameter flag, nested types, the member block, the primary ancestor, secondary
		/// ancestors and type parameters. Nested types come before members so that ReadMembers can
		/// append them to the member list.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					base.WriteData(writer);

					writer.Write(_IsTypeParameter);

					LiteElement.Write(writer, _NestedTypeList);

					WriteMembers(_MembersList, writer);


					LiteElement.Write(writer, _PrimaryAncestor);
					LiteElement.Write(writer, _SecondaryAncestorsList);
					LiteElement.Write(writer, _TypeParametersList);
				}
			}
		}
		/// <summary>
		/// Reads in the order WriteData wrote. _NestedTypeList is filled before ReadMembers runs,
		/// which needs it to restore nested types into the member list. The cast of the primary
		/// ancestor throws if the stream holds another element type at that position.
		/// </summary>
		public override void ReadData(BinaryReader reader) {
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					base.ReadData(reader);

					_IsTypeParameter = reader.ReadBoolean();
					ReadElements<LiteMemberElementCollection>(ref _NestedTypeList, reader, FirstFile as SourceFile);

					ReadMembers(reader);

					SetPrimaryAncestor((LiteTypeReferenceExpression)LiteElement.Read(reader, FirstFile as SourceFile));
					ReadElements<LiteTypeReferenceExpressionCollection>(ref _SecondaryAncestorsList, reader, FirstFile as SourceFile);
					ReadElements<LiteTypeParameterCollection>(ref _TypeParametersList, reader, FirstFile as SourceFile);
				}
			}
		}

		/// <summary>
		/// Public entry points that use a new visited table for each call.
		/// </summary>
		public static bool DescendsFrom(ITypeElement type, string fullTypeName) {
			Hashtable types = new Hashtable();
			return DescendsFrom(ParserServices.SourceTreeResolver, type, fullTypeName, types);
		}
		public static bool DescendsFrom(ISourceTreeResolver resolver, ITypeElement type, string fullTypeName) {
			Hashtable types = new Hashtable();
			return DescendsFrom(resolver, type, fullTypeName, types);
		}

		#region Element properties
		/// <summary>
		/// These private accessors create their list on first use, for the mutating methods; the
		/// public getters below return shared empty collections instead.
		/// </summary>
		LiteMemberElementCollection NestedTypeList {
			get {
				if (_NestedTypeList == null)
					_NestedTypeList = new LiteMemberElementCollection();
				return _NestedTypeList;
			}
		}
		LiteTypeReferenceExpressionCollection SecondaryAncestorsList {
			get {
				if (_SecondaryAncestorsList == null)
					_SecondaryAncestorsList = new LiteTypeReferenceExpressionCollection();
				return _SecondaryAncestorsList;
			}
		}
		LiteMemberElementCollection MembersList {
			get {
				if (_MembersList == null)
					_MembersList = new LiteMemberElementCollection();
				return _MembersList;
			}
		}
		LiteTypeParameterCollection TypeParametersList {
			get {
				if (_TypeParametersList == null)
					_TypeParametersList = new LiteTypeParameterCollection();
				return _TypeParametersList;
			}
		}
		#endregion

		#region ITypeElement properties
		public ITypeReferenceExpression PrimaryAncestor {
			get { return _PrimaryAncestor; }
			// A value that is not a LiteTypeReferenceExpression becomes null through the cast and
			// clears the ancestor.
			set { SetPrimaryAncestor(value as LiteTypeReferenceExpression); }
		}
		public ITypeReferenceExpressionCollection SecondaryAncestors {
			get {
				if (_SecondaryAncestorsList == null)
					return EmptyLiteElements.EmptyITypeReferenceExpressionCollection;
				return _SecondaryAncestorsList;
			}
		}
		public IMemberElementCollection Members {
			get {
				// Each read reports the access to the manager and reloads released members, so
				// reading Members can trigger a load.
				if (_Manager != null)
					_Manager.UpdatePriority(this);
				LoadMembersIfNeeded();
				if (_MembersList == null)
					return EmptyLiteElements.EmptyIMemberElementCollection;
				return _MembersList;
			}
		}
		public ITypeParameterCollection TypeParameters {
			get {
				if (_TypeParametersList == null)
					return EmptyLiteElements.EmptyITypeParameterCollection;
				return _TypeParametersList;
			}
			set { SetTypeParameters(value as LiteTypeParameterCollection); }
		}
		#endregion

		//IGenericElement
		public bool IsGeneric {
			// Reading this creates an empty parameter list on first access; the result is true
			// only when at least one parameter exists.
			get { return TypeParametersList != null && TypeParametersList.Count > 0; }
		}
		public virtual bool IsActivatedGeneric {
			get { return _GenericTemplate != null && _GenericTemplate.IsAlive; }
		}
		public bool IsTypeParameter {
			get { return _IsTypeParameter; }
			set { _IsTypeParameter = value; }
		}
		public virtual IGenericElement GenericTemplate {
			get { 
				if (IsActivatedGeneric)
					return _GenericTemplate.Target as IGenericElement;
				return null;
			}
			// A null value clears the template. Otherwise only the first value is kept: after
			// setting A and then B, A remains until the template is cleared.
			set {
				if (value == null) {
					_GenericTemplate = null;
					return;
				}
				if (_GenericTemplate == null)
					_GenericTemplate = new WeakReference(value);
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override bool IsTypeDeclaration { get { return true; } }

		#region ICachedMemberType Members

		/// <summary>
		/// Marks the type released only when a member list exists, so a type that never had a list
		/// is never released; the nested type list is left intact.
		/// </summary>
		void ICachedMemberType.ReleaseMembers() {
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					if (_MembersList != null) {
						_MembersList.Clear();
						_MembersAreReleased = true;
					}
				}
			}
		}

		/// <summary>
		/// Accepts members only while released; a null collection leaves the type released and
		/// empty. The list is rebuilt with the nested types first.
		/// </summary>
		void ICachedMemberType.SetMembers(IElementCollection members) {
			object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
			lock (priorityObject) {
				lock (_MembersLock) {
					if (!_MembersAreReleased || members == null)
						return;
					_MembersAreReleased = false;
					SetMembersList(members);
				}
			}
		}

		/// <summary>
		/// Refuses when the type is already released, when any of its files has changes held in
		/// memory, or when any file is itself an IProjectSourceModelCache; a type with no files can
		/// be released. The flag is read without locking.
		/// </summary>
		bool ICachedMemberType.CanReleaseMembers() {
			if (_MembersAreReleased)
				return false;
			for (int i = 0; i < Files.Count; i++) {
				ISourceFile file = Files[i];
				if (SourceCacheManager.HasChangesInMemory(file as SourceFile))
					return false;
				IProjectSourceModelCache cached = file as IProjectSourceModelCache;
				if (cached != null)
					return false;
			}
			return true;
		}
		/// <summary>
		/// Returns false when there is no project or no cache manager; otherwise the cache manager
		/// decides whether parts of this type are missing from storage.
		/// </summary>
		bool StorageFilesAreNotFound() {
			if (Project == null)
				return false;
			ProjectSourceModelCache projectCache = Project.SourceModel as ProjectSourceModelCache;
			if (projectCache == null || projectCache.CacheManager == null)
				return false;
			SourceCacheManager cacheManager = projectCache.CacheManager;
			return cacheManager.TypePartsAreMissed(this);
		}

		/// <summary>
		/// Files named with only different case are both listed, because List.Contains compares
		/// strings with case, while GetRangesInFile matches names without regard to case. Example:
		/// parts in A.cs and a.cs give two names, and asking for either one returns both ranges.
		/// </summary>
		List<string> ICachedMemberType.GetFiles() {
			List<string> list = new List<string>();
			for (int i = 0; i < Files.Count; i++) {
				ISourceFile file = Files[i];
				if (file == null || String.IsNullOrEmpty(file.Name))
					continue;
				if (list.Contains(file.Name))
					continue;
				list.Add(file.Name);
			}
			return list;
		}
		/// <summary>
		/// Files and Ranges are indexed in parallel, so the range at i is the part declared in the
		/// file at i; a file holding two parts yields two ranges.
		/// </summary>
		ITextRangeCollection ICachedMemberType.GetRangesInFile(string fileName) {
			TextRangeCollection list = new TextRangeCollection();
			for (int i = 0; i < Files.Count; i++) {
				ISourceFile file = Files[i];
				if (file == null || String.IsNullOrEmpty(file.Name))
					continue;
				if (String.Compare(fileName, file.Name, true) == 0)
					list.Add(Ranges[i]);
			}
			return list;
		}

		IMemberElementCollection ICachedMemberType.Members {
			get { return Members; }
		}

		bool ICachedMemberType.MembersAreReleased {
			get {
				object priorityObject = _Manager == null ? new object() : _Manager.GetPrioritiesLock();
				lock (priorityObject) {
					lock (_MembersLock) {
						return _MembersAreReleased;
					}
				}
			}
		}

		/// <summary>
		/// Reads the flag without locking, so the value can change as soon as it is returned.
		/// </summary>
		bool ICachedMemberType.MembersAreReleasedWithoutLock {
			get { return _MembersAreReleased;  }
		}
		TypeMembersManager ICachedMemberType.MembersManager {
			get { return _Manager; }
		}
		TextRange ICachedMemberType.FirstRange {
			get { return FirstRange; }
		}
		string ICachedMemberType.FullName {
			get { return FullName; }
		}
		#endregion

		#region IModifier Members
		/// <summary>
		/// Each modifier casts to the Lite type. A value of another type becomes null, which the
		/// Add and Remove methods ignore and SetPrimaryAncestor treats as clearing the primary
		/// ancestor.
		/// </summary>
		void IGenericElementModifier.AddTypeParameter(ITypeParameter typeParameter) {
			AddTypeParameter(typeParameter as LiteTypeParameterElement);
		}
		void IGenericElementModifier.InsertTypeParameter(int index, ITypeParameter typeParameter) {
			LiteElementHelper.InsertElement(this, TypeParametersList, index, typeParameter as LiteTypeParameterElement); 
		}
		void IGenericElementModifier.RemoveTypeParameter(ITypeParameter typeParameter) {
			RemoveTypeParameter(typeParameter as LiteTypeParameterElement);
		}
		void ITypeElementModifier.SetPrimaryAncestor(ITypeReferenceExpression type) {
			SetPrimaryAncestor(type as LiteTypeReferenceExpression); 
		}
		void ITypeElementModifier.AddSecondaryAncestor(ITypeReferenceExpression type) {
			AddSecondaryAncestor(type as LiteTypeReferenceExpression); 
		}
		void ITypeElementModifier.AddMember(IMemberElement member) {
			AddMember(member as LiteMemberElement); 
		}
		void ITypeElementModifier.RemoveMember(IMemberElement member) {
			RemoveMember(member as LiteMemberElement); 
		}
		#endregion
	}
}
