// Missing own part: the contracts of the member cache (TypeMembersManager) that the compact types implement.
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A type whose members the manager may release and load again.</summary>
	public interface ICachedMemberType {
		bool CanReleaseMembers();
		void ReleaseMembers();
		void SetMembers(IElementCollection members);
		List<string> GetFiles();
		ITextRangeCollection GetRangesInFile(string fileName);
		IMemberElementCollection Members { get; }
		bool MembersAreReleased { get; }
		bool MembersAreReleasedWithoutLock { get; }
		TypeMembersManager MembersManager { get; }
		TextRange FirstRange { get; }
		string FullName { get; }
	}
	/// <summary>How recently and often a cached type's members were used.</summary>
	public interface IPriority {
		void UpdatePriority();
		void ResetToDefault();
	}
	/// <summary>Loads a released type's members again (from the file cache).</summary>
	public interface IFileCacheProvider {
		IElementCollection LoadMembers(ICachedMemberType type);
	}
}
