/*
 * Wraps each ChangeDescriptorItem in a ChangeItemTask and queues it on a background task service.
 * Each task gets this object as its context, plus the shared environment and checked-handler. The
 * service's thread is a CodeIssueQueueWorkerThread built from that same environment and handler.
 * Tasks read and write the active descriptor, file, resolver and flags through this object, and
 * StopActiveItemCalculation uses them to abort the current item. Merge and removal requests go to
 * the running thread and do nothing when no thread exists.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools {
  /// <summary>
  /// Every ChangeItemTask created here receives this instance as its
  /// IChangeDescriptorItemTaskContext, so per-item progress state is held here and shared with the
  /// worker thread.
  /// </summary>
  public class CodeIssueQueueWorker : BackgroundTaskService, IChangeDescriptorItemTaskContext {
    private CodeIssueWorkerEnvironment _Environment;
    private EventHandler<CodeIssuesCheckedEventArgs> _CheckedHandler;


    private ChangeDescriptor _ActiveDescriptor;
    private string _ActiveFile;
    private string _ActiveFilePath;
    /// <summary>
    /// Nothing in this class sets this flag; it is written through the CalculationIsActive
    /// property, and while it is false StopActiveItemCalculation does nothing.
    /// </summary>
    private bool _CalculationIsActive = false;
    private bool _IsAborted = false;
    private ScopeReferencesResolver _ActiveResolver;

    public CodeIssueQueueWorker(CodeIssueWorkerEnvironment environment, EventHandler<CodeIssuesCheckedEventArgs> checkedHandler) {
      _Environment = environment;
      _CheckedHandler = checkedHandler;
    }

    /// <summary>
    /// MergeChange and RemoveIdenticalItems cast Thread to CodeIssueQueueWorkerThread, so this
    /// override must keep returning that type.
    /// </summary>
    protected override BackgroundTaskThread CreateBackgroundTaskThread() {
      return new CodeIssueQueueWorkerThread(_Environment, _CheckedHandler);
    }

    public void EnqueueFirst(ChangeDescriptorItem item) {
      base.EnqueueFirst(new ChangeItemTask(item, this, _Environment, _CheckedHandler));
    }
    public void Enqueue(ChangeDescriptorItem item) {
      base.EnqueueTask(new ChangeItemTask(item, this, _Environment, _CheckedHandler));
    }

    public void EnqueueUnique(ChangeDescriptorItem item) {
      base.EnqueueUniqueTask(new ChangeItemTask(item, this, _Environment, _CheckedHandler));
    }
    public void MergeChange(ChangeDescriptor change) {
      if (change == null)
        return;
      if (Thread != null)
        ((CodeIssueQueueWorkerThread)Thread).MergeChange(change, this);    
    }
    public void RemoveIdenticalItems(ChangeDescriptorItem item, out bool containsChangedItem) {
      containsChangedItem = false;
      if (item == null)
        return;
      if (Thread != null)
        ((CodeIssueQueueWorkerThread)Thread).RemoveIdenticalItems(item, out containsChangedItem);
    }
    /// <summary>
    /// Aborting only raises _IsAborted and asks the current resolver to stop; queued items stay
    /// queued. The resolver is copied to a local before the null check, so a concurrent reset of
    /// ActiveResolver cannot null it between the check and the call.
    /// </summary>
    public void StopActiveItemCalculation() {
      if (!_CalculationIsActive)
        return;
      _IsAborted = true;
      ScopeReferencesResolver resolver = _ActiveResolver;
      if (resolver != null)
        resolver.StopResolving();
    }

    public ChangeDescriptor ActiveDescriptor {
      get { return _ActiveDescriptor; }
      set { _ActiveDescriptor = value; }
    }
    public string ActiveFile {
      get { return _ActiveFile; }
      set { _ActiveFile = value; }
    }
    public string ActiveFilePath {
      get { return _ActiveFilePath; }
      set { _ActiveFilePath = value; }
    }
    public bool CalculationIsActive {
      get { return _CalculationIsActive; }
      set { _CalculationIsActive = value; }
    }
    public bool IsAborted {
      get { return _IsAborted; }
      set { _IsAborted = value; }
    }

    public ScopeReferencesResolver ActiveResolver {
      get { return _ActiveResolver; }
      set { _ActiveResolver = value; }
    }
    /// <summary>
    /// The thread's ProcessProportion is truncated to an int, for example 42.9 becomes 42.
    /// </summary>
    public int ProcessProportion { 
      get {
        return (int)Thread.ProcessProportion;
      }
    }
  }
}
