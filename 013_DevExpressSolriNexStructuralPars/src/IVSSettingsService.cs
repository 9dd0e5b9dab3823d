/*
 * Reports the host IDE version through four comparison methods and GetVersion, and also gives an
 * XML tag name and per-language tab settings.
 */
using System.ComponentModel;
using DevExpress.ZenmeRix.Common;


namespace DevExpress.SolriNex.StructuralParser
{
    public interface IVSSettingsService
    {
        bool VersionAtLeast(VisualStudioVersion version);
        bool VersionAtMost(VisualStudioVersion version);
        bool VersionLessThan(VisualStudioVersion version);
        bool VersionGreaterThan(VisualStudioVersion version);
        string GetXMLTagName();
        ITabSettings GetTabSettings(ParserLanguageID language);
        /// <summary>
        /// Hidden from IntelliSense in referencing assemblies, though it is still public.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        VisualStudioVersion GetVersion();
    }
}
