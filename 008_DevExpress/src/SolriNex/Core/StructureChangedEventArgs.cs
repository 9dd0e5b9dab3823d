/*
 * Describes one structural change to a parsed source file: the file, how deep the change sits
 * (inside a member, a member, a type, a nested type or the file), whether code was added, removed
 * or modified, and the visibility of the affected member. FromCodeDifference builds one from a
 * parser CodeDifference. It works out the level first, then the change kind, then the visibility
 * from that level, and last fills NewElement and ModifiedElement according to the change kind.
 * Level, change and visibility are fixed once constructed, while the two element references stay
 * settable so the factory can assign them afterwards.
 */
using System;
using System.Windows.Forms;

using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Platform;

using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.C;

namespace DevExpress.SolriNex.Core {
    public class StructureChangedEventArgs {
        SourceFile _File;
        LevelType _Level;
        ChangeType _Change;
        VisibilityType _Visibility;
        /// <summary>
        /// Either element reference may stay null, and which one is set depends on the change kind
        /// (see FromCodeDifference).
        /// </summary>
        IElement _NewElement;
        IElement _ModifiedElement;

        public StructureChangedEventArgs(SourceFile file, LevelType level, ChangeType change, VisibilityType visibility, IElement newElement, IElement modifiedElement) {
            _File = file;
            _Level = level;
            _Change = change;
            _Visibility = visibility;
            _NewElement = newElement;
            _ModifiedElement = modifiedElement;
        }

        /// <summary>
        /// Leaves both element references null; FromCodeDifference uses this constructor and
        /// assigns them after construction.
        /// </summary>
        public StructureChangedEventArgs(SourceFile file, LevelType level, ChangeType change, VisibilityType visibility)
            : this(file, level, change, visibility, null, null) {
        }

        #region Conversions
        /// <summary>
        /// Moved, Modified and Any all count as modifications, and a difference kind not listed
        /// here also falls back to Modification.
        /// </summary>
        static ChangeType GetChangeType(CodeDifference difference) {
            switch (difference.Difference) {
                case CodeDifferenceType.Moved:
                case CodeDifferenceType.Modified:
                case CodeDifferenceType.Any:
                    return ChangeType.Modification;
                case CodeDifferenceType.Deleted:
                    return ChangeType.Removal;
                case CodeDifferenceType.Added:
                    return ChangeType.Addition;
            }
            return ChangeType.Modification;
        }

        /// <summary>
        /// A null element gives false, which lets GetLevelType pass element.Parent without checking
        /// it first.
        /// </summary>
        static bool IsType(IElement element) {
            if(element == null)
                return false;
            switch(element.ElementType) {
            case LanguageElementType.Class:
            case LanguageElementType.Interface:
            case LanguageElementType.Struct:
            case LanguageElementType.ManagedClass:
            case LanguageElementType.ManagedStruct:
            case LanguageElementType.ValueClass:
            case LanguageElementType.ValueStruct:
            case LanguageElementType.InterfaceClass:
            case LanguageElementType.InterfaceStruct:
                return true;
            }
            return false;
        }
        static bool IsMember(LanguageElementType elementType) {
            switch (elementType) {
                case LanguageElementType.Method:
                case LanguageElementType.Event:
                case LanguageElementType.Constructor:
                case LanguageElementType.Field:
                case LanguageElementType.Destructor:
                case LanguageElementType.Property:
                    return true;
            }
            return false;
        }

        /// <summary>
        /// Member kinds are tested before type kinds, and an element that is neither is reported at
        /// File level, while a null element counts as a change inside a member. Example: a class
        /// whose Parent is a class gives NestedType, while a class whose Parent is not a type gives
        /// Type.
        /// </summary>
        static LevelType GetLevelType(IElement element) {
            if (element == null)
                return LevelType.InsideMember;
            if (IsMember(element.ElementType))
                return LevelType.Member;
            if (IsType(element)) {
                if (IsType(element.Parent))
                    return LevelType.NestedType;
                return LevelType.Type;
            }
            return LevelType.File;
        }

        /// <summary>
        /// Moved and Modified differences are reported as InsideMember without looking at the
        /// element at all; Added, Deleted and Any are classified by their element, so an added
        /// method gives Member.
        /// </summary>
        static LevelType GetLevelType(CodeDifference difference) {
            CodeDifferenceType changeType = difference.Difference;
            switch (changeType) {
                case CodeDifferenceType.Moved:
                case CodeDifferenceType.Modified:
                    return LevelType.InsideMember;
                default:
                    return GetLevelType(difference.Element);
            }
        }

        /// <summary>
        /// Visibility is only reported for an element that implements IMemberElement and is not
        /// InsideMember. Moved and Modified always map to InsideMember, so they always get
        /// NotApplicable.
        /// </summary>
        static VisibilityType GetVisibilityType(CodeDifference difference, LevelType levelType) {
            IMemberElement member = difference.Element as IMemberElement;
            if (levelType == LevelType.InsideMember || member == null)
                return VisibilityType.NotApplicable;
            switch (member.Visibility) {
                case MemberVisibility.Private:
                    return VisibilityType.Private;
                case MemberVisibility.Protected:
                    return VisibilityType.Protected;
                case MemberVisibility.ProtectedInternal:
                    return VisibilityType.ProtectedInternal;
                case MemberVisibility.Public:
                    return VisibilityType.Public;
                case MemberVisibility.Internal:
                    return VisibilityType.Internal;
            }
            return VisibilityType.NotApplicable;
        }
        #endregion

        #region Static Members
        /// <summary>
        /// Modification keeps the old element in ModifiedElement and the replacement in NewElement.
        /// Addition sets only NewElement and Removal only ModifiedElement, leaving the other
        /// reference null.
        /// </summary>
        public static StructureChangedEventArgs FromCodeDifference(SourceFile file, CodeDifference difference) {
            LevelType level = GetLevelType(difference);
            ChangeType change = GetChangeType(difference);
            VisibilityType visibility = GetVisibilityType(difference, level);
            StructureChangedEventArgs sce = new StructureChangedEventArgs(file, level, change, visibility);
            switch (change) {
                case ChangeType.Modification:
                    sce.NewElement = difference.NewElement;
                    sce.ModifiedElement = difference.Element;
                    break;
                case ChangeType.Addition:
                    sce.NewElement = difference.Element;
                    break;
                case ChangeType.Removal:
                    sce.ModifiedElement = difference.Element;
                    break;
            }
            return sce;
        }
        #endregion

        #region Inline members
        public SourceFile File {
            get { return _File; }
        }
        /// <summary>
        /// Gives an empty string rather than null when no file is attached.
        /// </summary>
        public string Path {
            get {
                if(_File == null)
                    return string.Empty;
                return _File.Name;
            }
        }
        public IElement NewElement {
            get { return _NewElement; }
            set { _NewElement = value; }
        }
        public IElement ModifiedElement {
            get { return _ModifiedElement; }
            set { _ModifiedElement = value; }
        }
        public LevelType Level {
            get {
                return _Level;
            }
        }
        public ChangeType Change {
            get {
                return _Change;
            }
        }
        public VisibilityType Visibility {
            get {
                return _Visibility;
            }
        }
        #endregion
    }
}
