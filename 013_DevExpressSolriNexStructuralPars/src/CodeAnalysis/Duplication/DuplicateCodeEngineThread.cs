/*
 * Names the duplicate code engine's background thread by passing a fixed name to
 * BackgroundTaskThread.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    using DevExpress.ZenmeRix.Threading;

    internal class DuplicateCodeEngineThread : BackgroundTaskThread
    {
        public DuplicateCodeEngineThread() : base("Duplicate Code Engine Thread") {}
    }
}
