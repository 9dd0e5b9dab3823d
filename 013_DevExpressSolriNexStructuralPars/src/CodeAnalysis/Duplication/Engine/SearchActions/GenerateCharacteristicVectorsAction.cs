/*
 * Collects every fingerprint stored in the solution cache into one flat list for the search
 * context. PerformStep walks all projects of Context.Solution and gathers their non-null source
 * files. It asks Context.SolutionCache for each file's cache and appends that cache's fingerprints
 * in file order. The list becomes Context.AllVectors, whose count the stop log message reports.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	internal class GenerateCharacteristicVectorsAction : DuplicateCodeSearcherAction
    {
        private List<SourceFile> GetAllFiles(SolutionElement solution) {
            List<SourceFile> result = new List<SourceFile>();
            // Files are appended project by project, so a file listed in two projects appears
            // twice and its fingerprints are added twice.
            foreach(ProjectElement project in solution.AllProjects)
                result.AddRange(GetAllFiles(project));
            return result;
        }

        private IEnumerable<SourceFile> GetAllFiles(ProjectElement project) {
            List<SourceFile> files = new List<SourceFile>();
			foreach (SourceFile file in project.AllFiles)
	            if (file != null)
					files.Add(file);
            return files;
        }

        private List<DuplicateCodeBlockFingerPrint> GenerateCharacteristicVectors(SolutionElement solution, SolutionDuplicateCodeCache solutionDataStore) {
            List<DuplicateCodeBlockFingerPrint> result = new List<DuplicateCodeBlockFingerPrint>();
            List<SourceFile> allFiles = GetAllFiles(solution);
			
            foreach (SourceFile file in allFiles)
			{
				// A file without a cache entry adds no fingerprints instead of failing.
				FileDuplicateCodeCache cache = solutionDataStore.GetFileInfo(file);
                if (cache != null){
                    IEnumerable<DuplicateCodeBlockFingerPrint> allVectors = cache.GetFingerPrints();
                    result.AddRange(allVectors);
                }
			}
            return result;
        }
        protected override string GetStartLogMessage()
        {
            return "Generating characteristic vectors...";
        }
        protected override string GetStopLogMessage(double actionTime)
        {
            return string.Format("Generated {0} vectors in {1} sec", Context.AllVectors.Count, actionTime);
        }
        protected override void PerformStep() {
            Context.AllVectors = GenerateCharacteristicVectors(Context.Solution, Context.SolutionCache);
        }
    }
}
