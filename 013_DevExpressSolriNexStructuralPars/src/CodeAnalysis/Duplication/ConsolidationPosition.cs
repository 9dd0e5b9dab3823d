/*
 * Describes one candidate location for the consolidated code and turns it into a short phrase for
 * display. A location pairs a declaration position with a project position, plus the target type
 * and project names. The constructor sets only those four values; ProjectPath, NamespaceName and
 * FolderPath are public fields that callers fill in separately. Name builds its phrase again on
 * every read and never caches it.
 */
using System.Xml.Serialization;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class ConsolidationPosition {
        public ConsolidatedDeclarationPosition DeclarationPos;
        public ConsolidatedDeclarationProjectPosition ProjectPos;

        public string TypeName;
        public string ProjectName;
        public string ProjectPath;
        public string NamespaceName;
        public string FolderPath;

        public ConsolidationPosition(ConsolidatedDeclarationPosition declarationPos, ConsolidatedDeclarationProjectPosition projectPos,
            string typeName, string projectName) {
            DeclarationPos = declarationPos;
            ProjectPos = projectPos;
            TypeName = typeName;
            ProjectName = projectName;
        }

        public string Name {
            get {
                // The shortened type name is computed before the switch, so it runs on every read,
                // even for positions whose phrase never includes it.
                string shortTypeName = Helpers.Helper.GetShortTypeName(Helpers.Helper.RemoveMultiLink(TypeName));

                switch(DeclarationPos) {
                    case ConsolidatedDeclarationPosition.ExistingMethod:
                        return string.Format("replace with method call");
                    case ConsolidatedDeclarationPosition.CurrentClass:
                        return string.Format("to the current class");
                    case ConsolidatedDeclarationPosition.BaseClass:
                        return string.Format("to the base class");
                    case ConsolidatedDeclarationPosition.ExistingClass:
                        // For an existing class, the project is named only when it is not the
                        // current one. For example, if the shortened name is Util and ProjectName
                        // is Lib, a non-current project gives "to the Util class in the Lib
                        // project".
                        if(ProjectPos == ConsolidatedDeclarationProjectPosition.CurrentProject)
                            return string.Format("to the {0} class in the current project", shortTypeName);
                        else
                            return string.Format("to the {0} class in the {1} project", shortTypeName, ProjectName);
                    case ConsolidatedDeclarationPosition.NewHelperClass:
                        // Only the referenced, existing and unreferenced project cases put
                        // ProjectName into the phrase through placeholder {1}. string.Format
                        // ignores extra arguments that no placeholder uses. A ProjectPos value not
                        // listed here falls through to the empty string below.
                        switch(ProjectPos) {
                            case ConsolidatedDeclarationProjectPosition.NewProject:
                                return string.Format("to a new class in a new project", shortTypeName, ProjectName);
                            case ConsolidatedDeclarationProjectPosition.CurrentProject:
                                return string.Format("to a new class in the current project", shortTypeName);
                            case ConsolidatedDeclarationProjectPosition.ReferencedProject:
                                return string.Format("to a new class in the referenced project ({1})", shortTypeName, ProjectName);
                            case ConsolidatedDeclarationProjectPosition.ExistingProject:
                                return string.Format("to a new class in the {1} project", shortTypeName, ProjectName);
                            case ConsolidatedDeclarationProjectPosition.UnreferencedProject:
                                return string.Format("to the {0} class in the {1} project", shortTypeName, ProjectName);
                        }
                        return string.Empty;
                    case ConsolidatedDeclarationPosition.NewAncestorClass:
                        // A project position other than current or new gives the generic phrase,
                        // which names no project.
                        if(ProjectPos == ConsolidatedDeclarationProjectPosition.CurrentProject)
                            return string.Format("to a new ancestor in the current project", shortTypeName);
                        else if(ProjectPos == ConsolidatedDeclarationProjectPosition.NewProject)
                            return string.Format("to a new ancestor in a new project", shortTypeName, ProjectName);
                        else
                            return string.Format("to a new ancestor");
                }
                // Reached for a DeclarationPos value that no case above handles. Callers get an
                // empty string rather than an exception.
                return string.Empty;
            }
        }
    }
}
