/*
 * Declares a settings contract for code style: boolean switches named after editing operations, a
 * default MemberVisibility per member kind, prefix and suffix strings for locals, parameters and
 * fields, name checks against those styles, and a formatting service. Every member is read-only
 * except UseMemberSections. The older Scope-suffixed members are kept only as obsolete aliases.
 */
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeStyle.Formatting;
namespace DevExpress.ZenmeRix.CodeStyle
{
    public interface ICodeStyleServices
    {
        bool SuppressDefaultAccessModifiers { get; }
        bool FormatTemplate { get; }
        bool FormatSmartPaste { get; }
        bool FormatDuplicateLine { get; }
        bool FormatMultiLineEmbedding { get; }
        bool FormatSingleLineEmbedding { get; }
        bool FormatAutoDeclaration { get; }
        bool FormatCodeLibraryClip { get; }
        bool FormatRefactoring { get; }
        bool FormatSelectionInversion { get; }

        /// <summary>
        /// Each member kind has its own MemberVisibility value, so one kind can differ from
        /// another.
        /// </summary>
        MemberVisibility ScopeField { get; }
        MemberVisibility ScopeConstant { get; }
        MemberVisibility ScopeMethod { get; }
        MemberVisibility ScopeProperty { get; }
        MemberVisibility ScopeEvent { get; }
        MemberVisibility ScopeType { get; }
        MemberVisibility ScopeNestedType { get; }

        string PrefixLocal { get; }
        string SuffixLocal { get; }

        string PrefixParam { get; }
        string SuffixParam { get; }

        string PrefixField { get; }
        string SuffixField { get; }

        /// <summary>
        /// These take a name and return a bool; the interface itself does not define how the prefix
        /// and suffix members above take part in the check.
        /// </summary>
        bool HasLocalStyle(string name);
        bool HasFieldStyle(string name);
        bool HasParamStyle(string name);

        IFormattingService Formatting { get; }
        /// <summary>
        /// Being settable, this lets a caller change the setting through the interface alone.
        /// </summary>
        bool UseMemberSections { get; set; }

        /// <summary>
        /// The attributes hide these aliases from editor completion and make the compiler warn at
        /// each use, yet every implementer must still provide them as interface members.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeField instead.")]
        MemberVisibility FieldScope { get; } 
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeConstant instead.")]
        MemberVisibility ConstantScope { get; }
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeMethod instead.")]
        MemberVisibility MethodScope { get; }
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeProperty instead.")]
        MemberVisibility PropertyScope { get; }
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeEvent instead.")]
        MemberVisibility EventScope { get; }
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeType instead.")]
        MemberVisibility TypeScope { get; }
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never), global::System.Obsolete("Use ScopeNestedType instead.")]
        MemberVisibility NestedTypeScope { get; }
    }
}
