/*
 * Verb names matched by HasVerb and passed to DataSource.Invoke.
 */
namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    public sealed class VerbNames
    {
        internal static string Execute = "Execute";
        internal static string UpdateItems = "UpdateItems";
    }
}
