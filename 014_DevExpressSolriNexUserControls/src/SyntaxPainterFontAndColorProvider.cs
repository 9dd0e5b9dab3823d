/*
 * Resolves the font and colour setting for each kind of syntax element a painter can colour. Every
 * static property checks SolriNex.Initialized and returns the matching entry of
 * SolriNex.VSSettings when it is set, otherwise the same-named entry of
 * DefaultSyntaxFontAndColorSetting. Nothing is cached, so the check is repeated on each read.
 */
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.UserControls
{
    using DevExpress.SolriNex.Core;

    /// <summary>
    /// Declared without an access modifier, so it is internal to this assembly; it holds no
    /// instance state and all of its members are static.
    /// </summary>
    class SyntaxPainterFontAndColorProvider
    {
        /// <summary>
        /// The flag is read on every call, so a setting fetched before initialization comes from
        /// the defaults, and a later read of the same property can return a different object.
        /// </summary>
        public static IFontAndColorSetting Keyword
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.Keyword : DefaultSyntaxFontAndColorSetting.Keyword; }
        }
        /// <summary>
        /// Adding an element here needs a member of the same name on both sources, and both must
        /// yield an IFontAndColorSetting, or the conditional expression will not compile.
        /// </summary>
        public static IFontAndColorSetting Identifier
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.Identifier : DefaultSyntaxFontAndColorSetting.Identifier; }
        }
        public static IFontAndColorSetting PlainText
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.PlainText : DefaultSyntaxFontAndColorSetting.PlainText; }
        }
        public static IFontAndColorSetting PreprocessorKeyword
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.PreprocessorKeyword : DefaultSyntaxFontAndColorSetting.PreprocessorKeyword; }
        }
        public static IFontAndColorSetting Operator
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.Operator : DefaultSyntaxFontAndColorSetting.Operator; }
        }
        /// <summary>
        /// Inside this class the simple name String resolves to this property rather than to
        /// System.String, so code added here should use the string keyword for the type.
        /// </summary>
        public static IFontAndColorSetting String
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.String : DefaultSyntaxFontAndColorSetting.String; }
        }
        public static IFontAndColorSetting Number
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.Number : DefaultSyntaxFontAndColorSetting.Number; }
        }
        public static IFontAndColorSetting Comment
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.Comment : DefaultSyntaxFontAndColorSetting.Comment; }
        }
        public static IFontAndColorSetting XMLDocComment
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.XMLDocComment : DefaultSyntaxFontAndColorSetting.XMLDocComment; }
        }
        public static IFontAndColorSetting XMLTag
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.XMLTag : DefaultSyntaxFontAndColorSetting.XMLTag; }
        }
        /// <summary>
        /// The fallback depends only on the Initialized flag. If the SolriNex.VSSettings entry for
        /// an element is null, callers receive null rather than the default.
        /// </summary>
        public static IFontAndColorSetting HTMLElementName
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLElementName : DefaultSyntaxFontAndColorSetting.HTMLElementName; }
        }
        public static IFontAndColorSetting HTMLTagDelimiter
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLTagDelimiter : DefaultSyntaxFontAndColorSetting.HTMLTagDelimiter; }
        }
        public static IFontAndColorSetting HTMLAttributeName
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLAttributeName : DefaultSyntaxFontAndColorSetting.HTMLAttributeName; }
        }
        public static IFontAndColorSetting HTMLAttributeValue
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLAttributeValue : DefaultSyntaxFontAndColorSetting.HTMLAttributeValue; }
        }
        public static IFontAndColorSetting HTMLString
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLString : DefaultSyntaxFontAndColorSetting.HTMLString; }
        }
        public static IFontAndColorSetting HTMLComment
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLComment : DefaultSyntaxFontAndColorSetting.HTMLComment; }
        }
        public static IFontAndColorSetting HTMLServerSideScript
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLServerSideScript : DefaultSyntaxFontAndColorSetting.HTMLServerSideScript; }
        }
        public static IFontAndColorSetting HTMLOperator
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLOperator : DefaultSyntaxFontAndColorSetting.HTMLOperator; }
        }
        public static IFontAndColorSetting HTMLEntity
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.HTMLEntity : DefaultSyntaxFontAndColorSetting.HTMLEntity; }
        }

        /// <summary>
        /// Each user-type variant is a separate setting with its own entry in both sources, so
        /// these can differ from one another and from Identifier.
        /// </summary>
        public static IFontAndColorSetting UserTypes
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.UserTypes : DefaultSyntaxFontAndColorSetting.UserTypes; }
        }
        public static IFontAndColorSetting UserTypesDelegates
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.UserTypesDelegates : DefaultSyntaxFontAndColorSetting.UserTypesDelegates; }
        }
        public static IFontAndColorSetting UserTypesInterfaces
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.UserTypesInterfaces : DefaultSyntaxFontAndColorSetting.UserTypesInterfaces; }
        }
        public static IFontAndColorSetting UserTypesEnums
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.UserTypesEnums : DefaultSyntaxFontAndColorSetting.UserTypesEnums; }
        }
        public static IFontAndColorSetting UserTypesValueTypes
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.UserTypesValueTypes : DefaultSyntaxFontAndColorSetting.UserTypesValueTypes; }
        }

        /// <summary>
        /// The CSS settings are looked up independently of the general ones such as Keyword and
        /// Comment, so each CSS element resolves to its own entry in whichever source is active.
        /// </summary>
        public static IFontAndColorSetting CSSSelector
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSSelector : DefaultSyntaxFontAndColorSetting.CSSSelector; }
        }
        public static IFontAndColorSetting CSSPropertyName
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSPropertyName : DefaultSyntaxFontAndColorSetting.CSSPropertyName; }
        }
        public static IFontAndColorSetting CSSPropertyValue
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSPropertyValue : DefaultSyntaxFontAndColorSetting.CSSPropertyValue; }
        }
        public static IFontAndColorSetting CSSStringValue
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSStringValue : DefaultSyntaxFontAndColorSetting.CSSStringValue; }
        }
        public static IFontAndColorSetting CSSComment
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSComment : DefaultSyntaxFontAndColorSetting.CSSComment; }
        }
        public static IFontAndColorSetting CSSKeyword
        {
            get { return SolriNex.Initialized ? SolriNex.VSSettings.CSSKeyword : DefaultSyntaxFontAndColorSetting.CSSKeyword; }
        }
    }
}
