// Stand-in of Visual Studio's web-site project automation (VsWebSite.Interop): a web site's assembly references
// and the events of their changes, as 016's web-project manager reads them.
using EnvDTE;

namespace VsWebSite {
	/// <summary>The object a web-site project gives as Project.Object.</summary>
	public interface VSWebSite {
		AssemblyReferences References { get; }
		VSWebSiteEvents VSWebSiteEvents { get; }
		Project Project { get; }
	}
	public interface VSWebSiteEvents {
		AssemblyReferencesEvents AssemblyReferencesEvents { get; }
	}
	/// <summary>The references, 1-based.</summary>
	public interface AssemblyReferences : System.Collections.IEnumerable {
		int Count { get; }
		AssemblyReference Item(object index);
	}
	public interface AssemblyReference {
		string Name { get; }
		string FullPath { get; }
		string StrongName { get; }
		Project ContainingProject { get; }
		Project ReferencedProject { get; }
	}
	public delegate void _dispAssemblyReferencesEvents_AssemblyReferenceAddedEventHandler(AssemblyReference AssemblyRef);
	public delegate void _dispAssemblyReferencesEvents_AssemblyReferenceRemovedEventHandler(AssemblyReference AssemblyRef);
	public interface AssemblyReferencesEvents {
		event _dispAssemblyReferencesEvents_AssemblyReferenceAddedEventHandler AssemblyReferenceAdded;
		event _dispAssemblyReferencesEvents_AssemblyReferenceRemovedEventHandler AssemblyReferenceRemoved;
	}
}
