/*
 * Coordinates two background queues for code issue analysis: CodeIssueQueueWorker checks files,
 * and ChangeQueueWorker processes element Add/Remove descriptors. Start creates both workers
 * before HookEvents, and it enables checking only when the parser is idle with nothing pending;
 * Stop reverses that order. A checked change (ctChecked) is merged into the issue queue. After a
 * file check (ehChecked), matching queued items are removed, and the callback gets the old and new
 * issues only if none were removed. Solution-wide checking queues files when
 * SolutionCheckIsAvailable turns on and clears both queues when it turns off.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools {
  public class CodeIssueWorkerBase {
    private CodeIssueQueueWorker _CodeIssueQueueWorker;
    private ChangeQueueWorker _ChangeQueueWorker;
    private CodeIssueWorkerCallback _Callback;
    /// <summary>
    /// Method or property enclosing the last ranged parse; SetChangeScope uses it once and then
    /// clears it.
    /// </summary>
    private LanguageElement _RangedParseParent;
    private bool _Enabled;
    /// <summary>
    /// Set by Invalidate and cleared by SetCheckInSync; this class only exposes it through
    /// NeedCheck.
    /// </summary>
    private bool _NeedCheck;
    private bool _SolutionCheckIsAvailable;
    private CodeIssueWorkerEnvironment _Environment;

    public CodeIssueWorkerBase(CodeIssueWorkerCallback callback, CodeIssueWorkerEnvironment environment) {
      _Callback = callback;
      _Environment = environment;
    }
    /// <summary>
    /// Each worker is stopped and then nulled, so AbortFileCheck, StopCalculation and the result
    /// handlers, which null-check the worker, do nothing afterwards.
    /// </summary>
    private void StopWorkerThreads() {
      if (_CodeIssueQueueWorker != null) {
        _CodeIssueQueueWorker.Stop();
        _CodeIssueQueueWorker = null;
      }
      if (_ChangeQueueWorker != null) {
        _ChangeQueueWorker.Stop();
        _ChangeQueueWorker = null;
      }
    }

    /// <summary>
    /// Both handlers are private methods here, so results from either thread pass through ehChecked
    /// or ctChecked before the virtual On* hooks run.
    /// </summary>
    protected void StartWorkerThreads() {
      _CodeIssueQueueWorker = new CodeIssueQueueWorker(Environment, new EventHandler<CodeIssuesCheckedEventArgs>(ehChecked));
      _CodeIssueQueueWorker.Start();
      _ChangeQueueWorker = new ChangeQueueWorker(new EventHandler<ChangeCheckedEventArgs>(ctChecked));
      _ChangeQueueWorker.Start();
    }
    public void Start() {
      StartWorkerThreads();
      HookEvents();
      // When the parser is busy or has files pending, Enable is skipped and _Enabled stays false,
      // so the SolutionCheckIsAvailable setter ignores changes until Enable is called.
      if (!ParseWorkerThread.Instance.IsParsing && !ParseWorkerThread.Instance.HasFilesToParse)
        Enable();
    }
    public void Stop() {
      UnhookEvents();
      StopWorkerThreads();
    }
   
    private void InvokeCodeIssuesCallback(SourceFile fileNode, IEnumerable<CodeIssue> oldCodeIssues, IEnumerable<CodeIssue> newCodeIssues, bool wasAborted) {
      _Callback.Invoke(fileNode, oldCodeIssues, newCodeIssues, wasAborted);
    }
    private bool HasIssuesChecked(SourceFile fileNode) {
      return _Environment != null && _Environment.HasCachedCodeIssues(fileNode);
    }

    /// <summary>
    /// Returns null when the environment has no solution info. Example: with three files, one of
    /// which has cached issues, false yields two files and true yields all three.
    /// </summary>
    private IEnumerable<SourceFile> GetSolutionFilesToCheck(bool forceAnalysis) {
      SolutionElement sln = _Environment.GetSolutionInfo();
      if (sln == null)
        return null;

      List<SourceFile> result = new List<SourceFile>();
      foreach (SourceFile file in sln.AllFiles) {
        if (file == null)
          continue;
        if (!HasIssuesChecked(file)|| forceAnalysis) {
          result.Add(file);
        }
      }
      return result;
    }
    private void StartSolutionCheck() {
      StartSolutionCheck(false);
    }
    /// <summary>
    /// Exceptions are logged and swallowed, so a failure partway through can leave earlier files
    /// queued without OnSolutionWideAnalysisStarted being raised.
    /// </summary>
    private void StartSolutionCheck(bool forceAnalysis) {
      CodeIssuesDiskLog.SendLine(">StartSolutionCheck");
      try {
        IEnumerable<SourceFile> filesToCheck = GetSolutionFilesToCheck(forceAnalysis);
        CheckFiles(filesToCheck);
        OnSolutionWideAnalysisStarted(filesToCheck);
      } catch (Exception ex) {
        CodeIssuesDiskLog.SendException(ex);
      } finally {
        CodeIssuesDiskLog.SendLine("<StartSolutionCheck");
      }
    }
    private void StopSolutionCheck() {
      OnSolutionWideAnalysisStopped();
      if (_CodeIssueQueueWorker != null)
        _CodeIssueQueueWorker.Clear();
      if (_ChangeQueueWorker != null)
        _ChangeQueueWorker.Clear();
    }
    private void CheckFiles(IEnumerable<SourceFile> files) {
      if (files == null)
        return;
      foreach (SourceFile file in files) {
        CheckFile(file);
      }
    }

    /// <summary>
    /// The previous scope is always cleared first. A scope is kept only for a Ranged parse whose
    /// parent is a method or property, or a statement inside one. Example: a ranged parse of a
    /// statement in method M stores M, while a ranged parse of a class stores nothing.
    /// </summary>
    private void InvalidateParseInfo(AfterParseEventArgs ea) {
      ClearParseInfo();
      if (ea == null || ea.ParseType != ParseType.Ranged)
        return;

      LanguageElement parent = ea.Parent;
      if (parent is Statement)
        parent = parent.GetParentMethodOrProperty();
      if (!ElementFilters.IsMethod(parent) && !ElementFilters.IsProperty(parent))
        return;

      _RangedParseParent = parent;
    }
    private void ClearParseInfo() {
      _RangedParseParent = null;
    }

    protected virtual void HookEvents() {
    }
    protected virtual void UnhookEvents() {
    }

    

    /// <summary>
    /// A replacement enqueues two descriptors, Remove for the old element and then Add for the new
    /// one; two null elements enqueue nothing. The change worker must already be started.
    /// </summary>
    protected void ProcessChange(string path, IElement oldElement, IElement newElement) {
      if (oldElement != null) {
        ChangeDescriptor changeDescriptor = new ChangeDescriptor(path, oldElement);
        changeDescriptor.ChangeType = ChangeDescriptorType.Remove;
        _ChangeQueueWorker.Enqueue(changeDescriptor);
      }
      if (newElement != null) {
        ChangeDescriptor changeDescriptor = new ChangeDescriptor(path, newElement);
        changeDescriptor.ChangeType = ChangeDescriptorType.Add;
        _ChangeQueueWorker.Enqueue(changeDescriptor);
      }
    }
   
    protected void SetCheckInSync() {
      _NeedCheck = false;
    }
    protected void EnqueueCheck(SourceFile fileNode) {
      CodeIssuesDiskLog.SendLine(">EnqueueCheck");
      if (fileNode == null) {
        CodeIssuesDiskLog.SendLine("fileNode == null");
        return;
      }
      // A rejected file raises OnFileCheckCanceled here, whereas EnqueueUniqueCheck only logs the
      // rejection.
      if (!CodeIssueWorkerEnvironment.CanCheck(_Environment.Options, fileNode)) {
        OnFileCheckCanceled(fileNode);
        CodeIssuesDiskLog.SendLine("Can not check file {0}", fileNode.Name);
        return;
      }
      CodeIssuesDiskLog.SendLine("EnqueueCheck for {0}", fileNode.Name);
      // A null change makes this a whole-file item, and ehChecked calls Invalidate when such an
      // item comes back aborted.
      ChangeDescriptorItem item = new ChangeDescriptorItem(null, fileNode);
      _CodeIssueQueueWorker.Enqueue(item);
      CodeIssuesDiskLog.SendLine("_Thread.IsThreadAlive: {0}", _CodeIssueQueueWorker.Thread.InnerThread.IsAlive);
      CodeIssuesDiskLog.SendLine("_Thread.IsWorking: {0}", _CodeIssueQueueWorker.Thread.IsWorking);
      CodeIssuesDiskLog.SendLine("<EnqueueCheck");
    }
    protected void EnqueueUniqueCheck(SourceFile fileNode) {
      if (fileNode == null)
        return;
      if (!_Environment.CanCheck(fileNode)) {
        CodeIssuesDiskLog.SendLine("Can not check file {0}", fileNode.Name);
        return;
      }
      CodeIssuesDiskLog.SendLine("EnqueueUniqueCheck for {0}", fileNode.Name);
      ChangeDescriptorItem item = new ChangeDescriptorItem(null, fileNode);
      _CodeIssueQueueWorker.EnqueueUnique(item);
    }
    protected virtual void OnFileChecked(object sender, CodeIssuesCheckedEventArgs e) {
      CodeIssuesDiskLog.SendLine("OnFileChecked");
      if (e.FileNode != null) {
        CodeIssuesDiskLog.SendLine("FileName: {0}", e.FileNode.Name);
        CodeIssuesDiskLog.SendLine("WasAborted: {0}", e.WasAborted);
      }
      if (FileChecked != null)
        FileChecked(sender, e);
    }

    protected virtual void OnChangeChecked(object sender, ChangeCheckedEventArgs e) {
      CodeIssuesDiskLog.SendLine("OnChangeChecked");
      if (ChangeChecked != null) {
        ChangeChecked(sender, e);
      }
    }
    protected virtual void OnProgressUpdated(UpdateProgressInfo info) {
    }
    protected virtual void OnSolutionWideAnalysisStarted(IEnumerable<SourceFile> name) {
    }
    protected virtual void OnSolutionWideAnalysisStopped() {
    }
    protected virtual void OnFileCheckCanceled(SourceFile fileNode) { }
    protected void UpdateProgress() {
      // Progress is reported only in solution-wide mode; otherwise per-file results trigger no
      // progress update.
      if (!_Environment.Options.IsSolutionWide)
        return;
      OnProgressUpdated(GetUpdateProgressInfo());
    }

    protected void CheckFile(SourceFile file) {
      CodeIssuesDiskLog.SendLine(">CheckFile");
      if (file == null)
        return;

      EnqueueCheck(file);
      CodeIssuesDiskLog.SendLine("<CheckFile");
    }
    protected void Invalidate(AfterParseEventArgs ea) {
      InvalidateParseInfo(ea);
      _NeedCheck = true;
    }
    protected void EnqueueFirst(ChangeDescriptorItem item) {
      _CodeIssueQueueWorker.EnqueueFirst(item);
    }
    /// <summary>
    /// The scope applies to a single item; later items get no scope until another ranged parse sets
    /// one.
    /// </summary>
    protected void SetChangeScope(ChangeDescriptorItem changeItem) {
      if (_RangedParseParent == null)
        return;

      changeItem.Scope = _RangedParseParent;
      _RangedParseParent = null;
    }
    /// <summary>
    /// Returns null when the worker is missing or inactive, so callers must handle null; otherwise
    /// the sync object is placed on the issue queue through EnqueueTask.
    /// </summary>
    public ITaskSyncObject EnqueueTaskSyncObject() {
      if (_CodeIssueQueueWorker == null || !_CodeIssueQueueWorker.IsActive)
        return null;
      ThreadSyncTaskObject syncObject = new ThreadSyncTaskObject();
      _CodeIssueQueueWorker.EnqueueTask(syncObject);
      return syncObject;
    }
    protected CodeIssueWorkerEnvironment Environment {
      get { return _Environment; }
    }
    protected bool NeedCheck {
      get { return _NeedCheck; }
    }
    /// <summary>
    /// Valid only after StartWorkerThreads, because both workers and their threads are dereferenced
    /// without null checks.
    /// </summary>
    public UpdateProgressInfo GetUpdateProgressInfo() {
      return new UpdateProgressInfo() {
        ItemCount = _CodeIssueQueueWorker.Thread.ItemCount,
        ChangeCount = _ChangeQueueWorker.Thread.ItemCount,
        File = _CodeIssueQueueWorker.ActiveFile,
        Percent = _CodeIssueQueueWorker.ProcessProportion
      };
    }
    public void CheckUnicFile(SourceFile file) {
      if (file == null)
        return;

      EnqueueUniqueCheck(file);
    }
    public void Enable() {
      _Enabled = true;
      Invalidate();
    }
    public void Disable() {
      _Enabled = false;
    }
    public void Invalidate() {
      Invalidate(null);
    }
    /// <summary>
    /// The path comparison ignores case, and only the item currently being calculated is aborted;
    /// queued items for the same path are left alone.
    /// </summary>
    public void AbortFileCheck(string filePath) {
      if(_CodeIssueQueueWorker == null)
        return;
      if (string.IsNullOrEmpty(filePath))
        return;
      if (_CodeIssueQueueWorker.ActiveFilePath == null)
        return;
      if (String.Compare(filePath, _CodeIssueQueueWorker.ActiveFilePath, true) == 0)
        _CodeIssueQueueWorker.StopActiveItemCalculation();
    }
    public void StopCalculation() {
      if(_CodeIssueQueueWorker != null)
        _CodeIssueQueueWorker.StopActiveItemCalculation();
    }
    /// <summary>
    /// Forcing re-queues every solution file, including files that already have cached issues, but
    /// only while a solution check is available.
    /// </summary>
    public void ForceSolutionAnalaysis() {
      if (_SolutionCheckIsAvailable)
        StartSolutionCheck(true);
    }
    public bool Enabled {
      get { return _Enabled; }
    }
    public bool SolutionCheckIsAvailable {
      get { 
        return _SolutionCheckIsAvailable;
      }
      // Ignored while disabled, and repeated values are ignored, so only a real transition starts
      // or stops solution checking.
      set {
        if (!Enabled)
          return;
        if (_SolutionCheckIsAvailable == value)
          return;
        _SolutionCheckIsAvailable = value;
        if (_SolutionCheckIsAvailable)
          StartSolutionCheck();
        else
          StopSolutionCheck();
      }
    }
    public bool CalculationIsActive {
      get {
        if (_CodeIssueQueueWorker != null)
          return _CodeIssueQueueWorker.CalculationIsActive;
        return false;
      }
    }
    public event EventHandler<CodeIssuesCheckedEventArgs> FileChecked;
    public event EventHandler<ChangeCheckedEventArgs> ChangeChecked;
    /// <summary>
    /// When the worker reports that queued items matching this result were removed, the callback
    /// and the Invalidate step are skipped. OnFileChecked and UpdateProgress still run in every
    /// case.
    /// </summary>
    private void ehChecked(object sender, CodeIssuesCheckedEventArgs e) {
      CodeIssuesDiskLog.SendLine(">ehChecked");
      bool changesWasRemoved = false;
      if(_CodeIssueQueueWorker != null)
      _CodeIssueQueueWorker.RemoveIdenticalItems(e.ChangeItem, out changesWasRemoved);
      if (!changesWasRemoved) {
        CodeIssuesDiskLog.SendLine("InvokeCodeIssuesCallback");
        InvokeCodeIssuesCallback(e.FileNode, e.OldCodeIssues, e.NewCodeIssues, e.WasAborted);
        if (e.WasAborted) {
          if (e.ChangeItem == null || e.ChangeItem.Change == null)
            Invalidate();
        }
      }

      OnFileChecked(sender, e);
      UpdateProgress();
      CodeIssuesDiskLog.SendLine("<ehChecked");
    }
    /// <summary>
    /// A result with null Items is dropped entirely, with no merge and no event. Otherwise the
    /// change is merged into the issue queue before subscribers are notified.
    /// </summary>
    private void ctChecked(object sender, ChangeCheckedEventArgs e) {

      if (e.Items == null)
        return;
      if (_CodeIssueQueueWorker != null)
        _CodeIssueQueueWorker.MergeChange(e.Change);
      OnChangeChecked(sender, e);
      UpdateProgress();      
    }
  }
}
