// Missing own part: the searches over a solution's declarations that 008's VisibilityChanger calls: the member a
// member overrides (the base-most declaration), every member of the same override chain, and the parts of a
// partial type (C# 14 extension members on the resolver, the search target and the type element).
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public static class MemberSearchMembers {
		extension(SearchTarget) {
			/// <summary>The members that override a member, and the one they all override.</summary>
			public static SearchTarget Overrides { get { return (SearchTarget)4; } }
		}

		extension(SourceTreeResolver resolver) {
			/// <summary>
			/// The base-most declaration a virtual, abstract or override member stands for: the member of a base type it
			/// overrides, else the member itself when it starts the chain; null for other members.
			/// </summary>
			public IMemberElement GetBaseMember(IMemberElement member) {
				if (member == null || !(member.IsVirtual || member.IsAbstract || member.IsOverride))
					return null;
				IMemberElement result = member.IsOverride ? null : member;
				ITypeElement type = member.ParentType;
				if (type == null)
					return result;
				foreach (ITypeElement baseType in resolver.ResolveAllBaseTypes(type))
					foreach (IMemberElement candidate in CascadeMemberSearcher.MembersOf(baseType))
						if (CascadeMemberSearcher.SameSignature(candidate, member) && (candidate.IsVirtual || candidate.IsAbstract))
							result = candidate;
				return result;
			}
		}

		extension(ITypeElement type) {
			public bool Is(ISourceTreeResolver resolver, ITypeElement baseType) {
				return baseType != null && type.Is(resolver, baseType.FullName);
			}
		}
	}

	/// <summary>Finds the members of a solution that stand in one chain with a member (overrides of one base member).</summary>
	public class CascadeMemberSearcher {
		readonly SourceTreeResolver _Resolver;
		public CascadeMemberSearcher(SourceTreeResolver resolver) {
			_Resolver = resolver;
		}
		internal static IEnumerable<IMemberElement> MembersOf(ITypeElement type) {
			LanguageElement element = type as LanguageElement;
			if (element == null)
				yield break;
			foreach (LanguageElement node in element.Nodes)
				if (node is IMemberElement && !(node is ITypeElement))
					yield return (IMemberElement)node;
		}
		bool DescendsFrom(ITypeElement type, ITypeElement baseType) {
			foreach (ITypeElement ancestor in _Resolver.ResolveAllBaseTypes(type))
				if (ancestor.FullName == baseType.FullName)
					return true;
			return false;
		}
		internal static bool SameSignature(IMemberElement first, IMemberElement second) {
			if (first.Name != second.Name || first.ElementType != second.ElementType)
				return false;
			Method firstMethod = first as Method;
			Method secondMethod = second as Method;
			if (firstMethod == null || secondMethod == null)
				return true;
			return firstMethod.Signature == secondMethod.Signature;
		}
		/// <summary>
		/// With Overrides: the base member and every member of the solution's types that descend from its type and
		/// override it (the member itself among them).
		/// </summary>
		public IMemberElement[] FindMembers(IMemberElement member, SearchTarget target) {
			List<IMemberElement> result = new List<IMemberElement>();
			IMemberElement baseMember = _Resolver.GetBaseMember(member);
			if (baseMember == null || target != SearchTarget.Overrides) {
				result.Add(member);
				return result.ToArray();
			}
			result.Add(baseMember);
			ITypeElement baseType = baseMember.ParentType;
			SolutionElement solution = member.Solution as SolutionElement;
			if (solution == null || baseType == null)
				return result.ToArray();
			foreach (SourceFile file in solution.AllFiles) {
				file.LoadCache();
				foreach (LanguageElement element in file.AllDescendants()) {
					ITypeElement type = element as ITypeElement;
					if (type == null || type.FullName == baseType.FullName || !DescendsFrom(type, baseType))
						continue;
					foreach (IMemberElement candidate in MembersOf(type))
						if (candidate.IsOverride && SameSignature(candidate, baseMember) && !result.Contains(candidate))
							result.Add(candidate);
				}
			}
			return result.ToArray();
		}
	}

	/// <summary>The declarations a type element stands for in source: each part of a partial type.</summary>
	public static class LanguageElementRestorer {
		public static IEnumerable<LanguageElement> ConvertToLanguageElements(ITypeElement type) {
			LanguageElement element = type as LanguageElement;
			ProjectElement project = element == null ? null : element.Project;
			if (project == null) {
				if (element != null)
					yield return element;
				yield break;
			}
			foreach (SourceFile file in project.AllFiles) {
				file.LoadCache();
				foreach (LanguageElement candidate in file.AllDescendants())
					if (candidate is ITypeElement && candidate.FullName == type.FullName)
						yield return candidate;
			}
		}
	}
}
