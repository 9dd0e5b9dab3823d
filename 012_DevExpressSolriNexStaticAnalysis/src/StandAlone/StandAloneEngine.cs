/*
 * Runs a standalone analysis of one solution file on a background task queue. It resolves a .sln
 * path, showing a file dialog when none is given. It loads the solution, starts the code-issue
 * check and the duplicate-code search, and turns duplicate clusters into entries in the
 * code-issues cache. StartSolutionAnalise queues a load-and-start task and then a task that waits
 * on both searches, passing their sync objects through captured locals, and AnaliseSolution queues
 * a final sync task and blocks on it. ProviderOptions stores each provider's enabled flag as XML.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.ZenmeRix.Threading;
using System.Windows.Forms;
using DevExpress.ZenmeRix.StandAlone.CodeAnalysis;
using DevExpress.ZenmeRix.Parser.CSharp;
using DevExpress.ZenmeRix.Parser;
using DevExpress.ZenmeRix.StandAlone;

using VisualStudioVersion = DevExpress.SolriNex.StructuralParser.VisualStudioVersion;
namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone
{
    /// <summary>
    /// Source of code-issue providers; StandAloneEngine implements it and yields none unless a
    /// subclass overrides GetCodeIssueProviders.
    /// </summary>
    public interface ICodeIssueProvidersLoader
    {
        IEnumerable<CodeIssueProvider> GetCodeIssueProviders();
    }

    public class StandAloneEngine : BackgroundTaskService, ICodeIssueProvidersLoader
    {
        StandAloneCodeIssuesProcessEngine _CodeIssuesEngine;
        StandAloneDuplicateCodeAnalysisEngine _DuplicateCodeEngine;
        ITaskProgressFactory _TaskProgressFactory;
        /// <summary>
        /// Replaced each time GetSolutionInfo gets a path; while null, Solution is null and
        /// GetActiveSolutionFiles yields nothing.
        /// </summary>
        FileSolutionInfo _FileSolutionInfo;
        /// <summary>
        /// Set by the duplicate-search callback before any of its guards, so it holds the latest
        /// result even when no issues are synced from it.
        /// </summary>
        DuplicateCodeSearchTaskResult _DuplicateCodeSearchResult;

        public StandAloneEngine(ITaskProgressFactory taskProgressFactory)
        {
            _TaskProgressFactory = taskProgressFactory;
            _CodeIssuesEngine = new StandAloneCodeIssuesProcessEngine();
            _DuplicateCodeEngine = new StandAloneDuplicateCodeAnalysisEngine();
        }
        /// <summary>
        /// Returns null, keeping the previous _FileSolutionInfo, when no path is given and the
        /// dialog is cancelled; otherwise a new FileSolutionInfo is created. An active solution
        /// already held by the parser services is closed and given the new path rather than
        /// replaced.
        /// </summary>
        FileSolutionInfo GetSolutionInfo(string solutionPath)
        {
            if (string.IsNullOrEmpty(solutionPath))
                solutionPath = GetSolutionFileName();
            if (string.IsNullOrEmpty(solutionPath))
                return null;
            _FileSolutionInfo = new FileSolutionInfo(solutionPath);
            if (ParserServices.SourceModelService != null)
            {
                SolutionElement solutionElement = ParserServices.SourceModelService.ActiveSolution;
                if (solutionElement != null)
                {
                    solutionElement.CloseSolution();
                    solutionElement.SetFilePath(solutionPath);
                }
            }
            return _FileSolutionInfo;
        }
        /// <summary>
        /// Shows a modal dialog filtered to *.sln files; any result other than OK gives null.
        /// </summary>
        string GetSolutionFileName()
        {
            OpenFileDialog openDialog = new OpenFileDialog()
            {
                Filter = "Solution file|*.sln"
            };
            DialogResult result = openDialog.ShowDialog();
            if (DialogResult.OK == result)
                return openDialog.FileName;
            return null;
        }
        /// <summary>
        /// Copies duplicate-code issues into the code-issues cache one file at a time, keyed by the
        /// proxy of the solution's SourceFile; a file with no issue list, no match in the solution
        /// or no proxy is skipped, and a null solution adds nothing.
        /// </summary>
        void SyncIssues(SolutionElement solution, DuplicateCodeCodeIssueCollection issues)
        {
            if (solution == null)
                return;
            IEnumerable<string> files = issues.GetFilesWithIssues();
            IEnumerable<CodeIssue> fileIssues;
            SourceFile sourceFile;
            foreach (string file in files)
            {
                fileIssues = issues.GetFileIssues(file);
                if (fileIssues == null)
                    continue;
                sourceFile = solution.FindSourceFile(file);
                if (sourceFile == null)
                    continue;
                sourceFile = sourceFile.GetSourceFileProxy();
                if (sourceFile == null)
                    continue;

                CodeIssuesEngine.IssuesCache.AddCodeIssues(sourceFile, fileIssues);
            }
        }
        /// <summary>
        /// The callback captures info and reads info.Solution when it runs, not when it is built.
        /// It stores the result first, then stops without adding issues if the environment, its
        /// duplicate issue provider or a DuplicateCodeSettingsProvider is missing; otherwise the
        /// clusters become issues at the provider's Level and are synced into the cache.
        /// </summary>
        Action<DuplicateCodeSearchTaskResult> GetDuplicateResultCallback(FileSolutionInfo info)
        {
            return new Action<DuplicateCodeSearchTaskResult>((DuplicateCodeSearchTaskResult taskResult) =>
            {
                _DuplicateCodeSearchResult = taskResult;
                StandAloneCodeIssueWorkerEnvironment environment = _CodeIssuesEngine.GetEnvironment();
                if (environment == null || environment.DuplicateCodeIssueProvider == null)
                    return;
                DuplicateCodeSettingsProvider settingsProvider =
                    StructuralParser.CodeAnalysis.Duplication.DuplicateCodeEngine.GetSettingsProvider() as DuplicateCodeSettingsProvider;
                if (settingsProvider == null)
                    return;
                DuplicateCodeCodeIssueCollection items =
                    DuplicateCodeCodeIssueCollection.Create(info.Solution, taskResult, environment.DuplicateCodeIssueProvider, settingsProvider.Level);
                SyncIssues(info.Solution, items);
            });
        }
        /// <summary>
        /// Accepts null, which is what the waiting task reads for a search that has not been
        /// started.
        /// </summary>
        protected void Wait(ITaskSyncObject sync)
        {
            if (sync != null)
                sync.WaitOne();
        }
        /// <summary>
        /// Queues a ThreadSyncTaskObject and blocks the calling thread on its WaitOne;
        /// AnaliseSolution calls this right after queueing the analysis tasks.
        /// </summary>
        protected void WaitOne()
        {
            ThreadSyncTaskObject sync = new ThreadSyncTaskObject();
            EnqueueTask(sync);
            sync.WaitOne();
        }
        /// <summary>
        /// GetParserServicesManager returns null in this class, so C# is registered for Visual
        /// Studio 2010 only when a subclass supplies a manager.
        /// </summary>
        void SetupParserServicesManager()
        {
            ParserServicesManager mgr = GetParserServicesManager();
            if (mgr != null)
                mgr.Register(LanguageID.CSharp, VisualStudioVersion.VisualStudio2010);
        }
        protected virtual ParserServicesManager GetParserServicesManager()
        {
            return null;
        }

        /// <summary>
        /// Starts only the duplicate-code engine; the code-issues engine is set up later by the
        /// load task, and OnStop stops both.
        /// </summary>
        protected override void OnStart()
        {
            base.OnStart();
            if (_DuplicateCodeEngine != null)
                _DuplicateCodeEngine.Start();
        }
        protected override void OnStop()
        {
            base.OnStop();
            if (_CodeIssuesEngine != null)
                _CodeIssuesEngine.Stop();
            if (_DuplicateCodeEngine != null)
                _DuplicateCodeEngine.Stop();
        }
        /// <summary>
        /// Wraps the parameterless action in the Action&lt;int&gt; the base queue takes and ignores
        /// its argument; a null action is still queued and runs as a no-op.
        /// </summary>
        public void EnqueueTask(SimpleAction taskAction)
        {
            Action<int> action = (int a) =>
            {
                if (taskAction != null)
                    taskAction();
            };
            base.EnqueueTask(action, 0);
        }
        ITaskProgress GetTaskProgress(string name)
        {
            return _TaskProgressFactory.GetTaskProgress(name);
        }
        /// <summary>
        /// Queues two tasks instead of doing the work inline. The first loads the solution, sets up
        /// the code-issues engine with it and the provider options, starts both asynchronous
        /// searches and stores their sync objects in captured locals. The second reads those locals
        /// and waits on both, so it must run after the first: run earlier, it would find both still
        /// null and return at once.
        /// </summary>
        public virtual void StartSolutionAnalise(string solutionPath, string providerOptions)
        {
            SetupParserServicesManager();
            FileSolutionInfo info = GetSolutionInfo(solutionPath);
            // Null means no path was given and the dialog was cancelled; nothing is queued then.
            if (info == null)
                return;
            Action<DuplicateCodeSearchTaskResult> callback = GetDuplicateResultCallback(info);
            ITaskSyncObject duplicateSyncObject = null;
            ITaskSyncObject codeIssuesSyncObject = null;
            SimpleAction action1 = new SimpleAction(() =>
            {
                SolutionElement activeSolution = info.Load(GetTaskProgress("Solution Load"));
                _CodeIssuesEngine.SetupEnvironment(activeSolution, providerOptions, this);
                codeIssuesSyncObject = _CodeIssuesEngine.AnaliseSolutionAsync(GetTaskProgress("Code Issues Check"));
                duplicateSyncObject = _DuplicateCodeEngine.SearchForDuplicateCodeAsync(activeSolution, GetTaskProgress("Duplicate Code Check"), callback);
            });

            EnqueueTask(action1);

            SimpleAction action2 = new SimpleAction(() =>
                        {
                            Wait(duplicateSyncObject);
                            Wait(codeIssuesSyncObject);
                        });

            EnqueueTask(action2);
        }
        /// <summary>
        /// Since an empty path is rejected here, the base StartSolutionAnalise never reaches its
        /// file dialog from this call.
        /// </summary>
        public void AnaliseSolution(string solutionPath, string providerOptions, ITaskProgress progress)
        {
            if (string.IsNullOrEmpty(solutionPath))
            {
                progress.ShowMessage("Solution is not defined.");
                return;
            }
            StartSolutionAnalise(solutionPath, providerOptions);
            WaitOne();
        }
        /// <summary>
        /// Lazy iterator: the parsed check happens when enumeration starts, so nothing is yielded
        /// before a solution is parsed, and null entries in AllFiles are skipped.
        /// </summary>
        public IEnumerable<SourceFile> GetActiveSolutionFiles()
        {
            if (_FileSolutionInfo != null && _FileSolutionInfo.IsSolutionParsed)
            {
                foreach (SourceFile file in _FileSolutionInfo.Solution.AllFiles)
                {
                    if (file == null)
                        continue;
                    yield return file;
                }
            }
        }
        /// <summary>
        /// Gives false, and GetCachedCodeIssues gives null, when there is no code-issues engine;
        /// otherwise both read its IssuesCache, the same cache SyncIssues fills.
        /// </summary>
        public bool HasCachedCodeIssues(SourceFile file)
        {
            return _CodeIssuesEngine != null && _CodeIssuesEngine.IssuesCache.HasCachedCodeIssues(file);
        }
        public IEnumerable<CodeIssue> GetCachedCodeIssues(SourceFile file)
        {
            if (_CodeIssuesEngine == null)
                return null;
            return _CodeIssuesEngine.IssuesCache.GetCachedCodeIssues(file);
        }
        public StandAloneCodeIssuesProcessEngine CodeIssuesEngine
        {
            get { return _CodeIssuesEngine; }
        }
        public StandAloneDuplicateCodeAnalysisEngine DuplicateCodeEngine
        {
            get { return _DuplicateCodeEngine; }
        }
        public DuplicateCodeSearchTaskResult DuplicateCodeSearchResult
        {
            get { return _DuplicateCodeSearchResult; }
        }
        public SolutionElement Solution
        {
            get
            {
                if (_FileSolutionInfo == null)
                    return null;
                return _FileSolutionInfo.Solution;
            }
        }
        public ITaskProgressFactory TaskProgressFactory
        {
            get { return _TaskProgressFactory; }
        }
        /// <summary>
        /// Yields no providers here; a subclass overrides it to supply them.
        /// </summary>
        public virtual IEnumerable<CodeIssueProvider> GetCodeIssueProviders()
        {
            yield break;
        }
    }
    /// <summary>
    /// Serialized as a CodeIssues root with one CodeIssue element per option, each with a Name
    /// attribute and an Enabled element.
    /// </summary>
    [System.Xml.Serialization.XmlRoot("CodeIssues")]
    public class ProviderOptions
    {
        string _FileName;
        Dictionary<string, ProviderOption> _ProvidersByName;
        /// <summary>
        /// Options starts as an empty list, so options read from a missing file change no provider.
        /// </summary>
        ProviderOptions()
        {
            Options = new List<ProviderOption>();
        }
        /// <summary>
        /// Matches providers to options by DisplayName, and a provider without a matching option
        /// keeps its current Enabled. For example, options {A: false} with providers A and B both
        /// enabled turn A off and leave B on.
        /// </summary>
        public void Apply(IEnumerable<CodeIssueProvider> providers)
        {
            if (providers == null)
                return;
            ProviderOption option;
            foreach (CodeIssueProvider provider in providers)
            {
                if (ProvidersByName.TryGetValue(provider.DisplayName, out option))
                    provider.Enabled = option.Enabled;
            }
        }
        /// <summary>
        /// Built once, on first use, from Options, so later edits to Options are not seen; among
        /// options with the same name the last one wins, because the indexer overwrites.
        /// </summary>
        Dictionary<string, ProviderOption> ProvidersByName
        {
            get
            {
                if (_ProvidersByName == null)
                {
                    _ProvidersByName = new Dictionary<string, ProviderOption>();
                    foreach (ProviderOption option in Options)
                        _ProvidersByName[option.Name] = option;
                }
                return _ProvidersByName;
            }
        }

        /// <summary>
        /// Captures each provider's current DisplayName and Enabled; FileName stays null because
        /// only Load sets it.
        /// </summary>
        public static ProviderOptions BuildDefault(IEnumerable<CodeIssueProvider> items)
        {
            ProviderOptions res = new ProviderOptions();
            ProviderOption option;
            foreach (var item in items)
            {
                option = new ProviderOption();
                option.Name = item.DisplayName;
                option.Enabled = item.Enabled;
                res.Options.Add(option);
            }
            return res;
        }
        /// <summary>
        /// A missing file gives empty options with a null FileName; otherwise the deserialized
        /// options keep the path they were read from.
        /// </summary>
        public static ProviderOptions Load(string path)
        {
            if (!File.Exists(path))
                return new ProviderOptions();
            using (FileStream str = new FileStream(path, FileMode.Open, FileAccess.Read))
            {
                System.Xml.Serialization.XmlSerializer ser =
                    new System.Xml.Serialization.XmlSerializer(typeof(ProviderOptions), new Type[] { typeof(ProviderOption) });
                ProviderOptions options = (ProviderOptions)ser.Deserialize(str);
                options._FileName = path;
                return options;
            }
        }
        /// <summary>
        /// The existing file is deleted first because FileMode.OpenOrCreate does not truncate, and
        /// shorter XML would leave old trailing bytes. Save does not change the options' FileName.
        /// </summary>
        public static void Save(ProviderOptions options, string path)
        {
            if (File.Exists(path))
                File.Delete(path);
            using (FileStream str = new FileStream(path, FileMode.OpenOrCreate, FileAccess.Write))
            {
                System.Xml.Serialization.XmlSerializer ser =
                    new System.Xml.Serialization.XmlSerializer(typeof(ProviderOptions), new Type[] { typeof(ProviderOption) });
                ser.Serialize(str, options);
            }
        }
        [System.Xml.Serialization.XmlElement("CodeIssue")]
        public List<ProviderOption> Options { get; set; }
        public string FileName
        {
            get { return _FileName; }
        }
    }
    /// <summary>
    /// One provider's stored state, matched by Name against CodeIssueProvider.DisplayName in Apply.
    /// </summary>
    public class ProviderOption
    {
        [System.Xml.Serialization.XmlAttribute("Name")]
        public string Name { get; set; }
        [System.Xml.Serialization.XmlElement("Enabled")]
        public bool Enabled { get; set; }
    }
    /// <summary>
    /// Supplies named progress reporters; StandAloneEngine asks for Solution Load, Code Issues
    /// Check and Duplicate Code Check.
    /// </summary>
    public interface ITaskProgressFactory
    {
        ITaskProgress GetTaskProgress(string name);
    }
}
