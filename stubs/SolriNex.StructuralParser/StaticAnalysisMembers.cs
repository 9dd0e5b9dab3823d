// Stand-in for the element tree's members that the static analysis (012) calls and the tree's files lack: the
// filter of references to declarations, the parse worker's state, miscellaneous projects, languages by file
// extension, and the release of cached source-model data (C# 14 extension members, so that the tree's own
// classes stay as they are).
using System;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Passes the references of a scope (the elements whose declarations a resolver looks up).</summary>
	public class DeclarationReferenceFilter : IElementFilter {
		public bool Apply(IElement element) {
			return element is IReferenceExpression;
		}
		public bool SkipChildren(IElement element) {
			return false;
		}
	}
	public static class StaticAnalysisMembers {
		const string STR_MiscFilesProjectKind = "{66A2671D-8FB5-11D2-AA7E-00C04F688DDE}";
		extension(ParseWorkerThread thread) {
			/// <summary>Whether files wait to be parsed or are being parsed.</summary>
			public bool IsParsing { get { return thread.IsBusy; } }
			public bool HasFilesToParse { get { return thread.IsBusy; } }
		}
		extension(IProjectElement project) {
			/// <summary>The host's project of files that belong to no project.</summary>
			public bool IsMiscProject {
				get {
					ProjectElement element = project as ProjectElement;
					return element != null && string.Equals(element.Kind, STR_MiscFilesProjectKind, StringComparison.OrdinalIgnoreCase);
				}
			}
		}
		extension(ParserLanguage) {
			/// <summary>The language of a file by its extension (".cs", "vb", ...); None for others.</summary>
			public static ParserLanguageID FromFileExtension(string extension) {
				return ParserLanguage.FromString(new LanguageService().GetLanguageID(extension ?? string.Empty));
			}
		}
		extension(ProjectSourceModelCache cache) {
			/// <summary>Lets go of the project's symbols; they are built again when next asked for.</summary>
			public void RemoveUnusedData(bool force) {
				ProjectElement project = cache.Project as ProjectElement;
				if (project != null)
					project.RebuildSourceModelCache();
			}
		}
		extension(AssemblyReferenceManager manager) {
			/// <summary>Lets go of the assemblies' models; they are read again when next asked for.</summary>
			public void RemoveUnusedData(bool force) {
				manager.Rebuild();
			}
		}
	}
}
