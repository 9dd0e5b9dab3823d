// The other half of the static partial EventNexus: the handler table, the events plug-ins subscribe to and
// their raisers, and the VS event manager that hooks each group of automation events and fires them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Diagnostics.Core;

namespace DevExpress.SolriNex.Core
{
	public static partial class EventNexus
	{
		/// <summary>
		/// Maps each event key to one combined delegate holding all its subscribers. Keys are boxed
		/// EventKey or SolriNexEventKey values. A boxed enum equals another only when both type and
		/// value match, so EventKey.BuildBegin and SolriNexEventKey.BuildBegin would be separate
		/// entries. Every read and write locks the dictionary itself.
		/// </summary>
		static readonly Dictionary<object, Delegate> _Handlers = new Dictionary<object, Delegate>();
		/// <summary>
		/// Null until StartVSEvents creates it; StopVSEvents sets it back to null.
		/// </summary>
		static VSEventManager _VSEventManager;

		static void AddHandler(object key, Delegate handler)
		{
			// Locks the same dictionary as RemoveHandler and GetHandler, so a subscriber added
			// during a raise on another thread is never lost.
			lock (_Handlers)
			{
				Delegate existing;
				_Handlers.TryGetValue(key, out existing);
				// Delegate.Combine treats a null existing list as empty, so the first subscriber
				// is stored as it is. Subscribing the same delegate twice leaves two entries, and
				// it is then called twice per raise.
				_Handlers[key] = Delegate.Combine(existing, handler);
			}
		}
		static void RemoveHandler(object key, Delegate handler)
		{
			lock (_Handlers)
			{
				Delegate existing;
				// Removing from a key that has no subscribers does nothing.
				if (!_Handlers.TryGetValue(key, out existing))
					return;
				// Delegate.Remove takes out the last matching entry only. For example, A,B,A minus
				// A leaves A,B. Removing a handler that is not in the list returns the list
				// unchanged.
				Delegate rest = Delegate.Remove(existing, handler);
				// A null result means the last subscriber is gone. Dropping the key then keeps
				// GetHandler returning null instead of an empty entry.
				if (rest == null)
					_Handlers.Remove(key);
				else
					_Handlers[key] = rest;
			}
		}
		static Delegate GetHandler(object key)
		{
			// Delegates are immutable, so the value returned is a snapshot. Fire invokes it
			// outside the lock, so handlers can subscribe or unsubscribe during a raise; those
			// changes apply from the next raise on.
			lock (_Handlers)
			{
				Delegate result;
				_Handlers.TryGetValue(key, out result);
				return result;
			}
		}
		/// <summary>
		/// Calls each handler of the key in turn; a handler that throws is logged and the others still run.
		/// </summary>
		static void Fire(object key, object[] args)
		{
			Delegate handler = GetHandler(key);
			if (handler == null)
				return;
			// Handlers are called one by one in subscription order.
			foreach (Delegate single in handler.GetInvocationList())
			{
				try
				{
					// DynamicInvoke binds args to the handler's parameters by position, so the
					// array length must match the handler's signature, for example two elements
					// for the decorate raisers. An exception thrown inside a handler arrives
					// wrapped in TargetInvocationException. Other exceptions are not caught here:
					// an argument mismatch, for instance, leaves Fire and skips the remaining
					// handlers.
					single.DynamicInvoke(args);
				}
				catch (TargetInvocationException e)
				{
					// Logs the handler's own exception where there is one, and the wrapper
					// otherwise.
					Log.SendException(string.Format("Error in a handler of {0}", key), e.InnerException ?? e);
				}
			}
		}
		static void FireHandler(EventKey key, params object[] args)
		{
			// Subscribers of the EventKey run first. The SolriNexEventKey subscribers of the same
			// occurrence run after them, if the switch below matches.
			Fire(key, args);
			// Automation events that plug-ins also receive in the add-in's own form.
			switch (key)
			{
				case EventKey.DocumentClosing:
					// args[0] must be an EnvDTE.Document, or the cast throws. One
					// DocumentEventArgs is built per occurrence, and all handlers of that key
					// share it.
					Fire(SolriNexEventKey.DocumentClosing, new object[] { new DocumentEventArgs((EnvDTE.Document)args[0]) });
					break;
				case EventKey.DocumentOpened:
					Fire(SolriNexEventKey.DocumentOpened, new object[] { new DocumentEventArgs((EnvDTE.Document)args[0]) });
					break;
				case EventKey.DocumentSaved:
					Fire(SolriNexEventKey.DocumentSaved, new object[] { new DocumentEventArgs((EnvDTE.Document)args[0]) });
					break;
			}
		}
		static void FireHandler(SolriNexEventKey key, params object[] args)
		{
			// SolriNexEventKey values go straight to Fire, with no translation to another key.
			Fire(key, args);
		}

		/// <summary>
		/// Hooks the automation events of the host; called as the add-in loads.
		/// </summary>
		internal static void StartVSEvents(EnvDTE.DTE dte)
		{
			// A second call is ignored, even with a different DTE. StopVSEvents must run first to
			// hook again.
			if (_VSEventManager != null)
				return;
			_VSEventManager = new VSEventManager(dte);
			// Each event group that fails to hook is logged inside Start, so this call returns
			// normally even when some groups could not be hooked.
			_VSEventManager.Start();
		}
		internal static void StopVSEvents()
		{
			if (_VSEventManager == null)
				return;
			_VSEventManager.Stop();
			// Cleared so that a later StartVSEvents builds a fresh manager.
			_VSEventManager = null;
		}

		#region Events
		/// <summary>
		/// The key type in each accessor decides which raise reaches the subscribers. The three
		/// document events use SolriNexEventKey, so they are filled through the translation in
		/// FireHandler(EventKey), with DocumentEventArgs wrapping the Document.
		/// </summary>
		public static event DocumentEventHandler DocumentClosing { add { AddHandler(SolriNexEventKey.DocumentClosing, value); } remove { RemoveHandler(SolriNexEventKey.DocumentClosing, value); } }
		public static event DocumentEventHandler DocumentOpened { add { AddHandler(SolriNexEventKey.DocumentOpened, value); } remove { RemoveHandler(SolriNexEventKey.DocumentOpened, value); } }
		public static event DocumentEventHandler DocumentSaved { add { AddHandler(SolriNexEventKey.DocumentSaved, value); } remove { RemoveHandler(SolriNexEventKey.DocumentSaved, value); } }
		/// <summary>
		/// Keyed on EventKey; BuildEventSink raises these with the build scope and action as two
		/// arguments.
		/// </summary>
		public static event BuildEventHandler BuildBegin { add { AddHandler(EventKey.BuildBegin, value); } remove { RemoveHandler(EventKey.BuildBegin, value); } }
		public static event BuildEventHandler BuildDone { add { AddHandler(EventKey.BuildDone, value); } remove { RemoveHandler(EventKey.BuildDone, value); } }
		public static event SolutionBuildStartingEventHandler SolutionBuildStarting { add { AddHandler(SolriNexEventKey.SolutionBuildStarting, value); } remove { RemoveHandler(SolriNexEventKey.SolutionBuildStarting, value); } }
		public static event SolutionBuildDoneEventHandler SolutionBuildDone { add { AddHandler(SolriNexEventKey.SolutionBuildDone, value); } remove { RemoveHandler(SolriNexEventKey.SolutionBuildDone, value); } }
		/// <summary>
		/// Keyed on EventKey; DebuggerEventSink raises the break, design and run mode events with a
		/// single args object.
		/// </summary>
		public static event DebuggerEnterBreakModeHandler DebuggerEnterBreakMode { add { AddHandler(EventKey.DebuggerEnterBreakMode, value); } remove { RemoveHandler(EventKey.DebuggerEnterBreakMode, value); } }
		public static event DebuggerEnterDesignModeHandler DebuggerEnterDesignMode { add { AddHandler(EventKey.DebuggerEnterDesignMode, value); } remove { RemoveHandler(EventKey.DebuggerEnterDesignMode, value); } }
		public static event DebuggerEnterRunModeHandler DebuggerEnterRunMode { add { AddHandler(EventKey.DebuggerEnterRunMode, value); } remove { RemoveHandler(EventKey.DebuggerEnterRunMode, value); } }
		public static event DebuggerExceptionNotHandledHandler DebuggerExceptionNotHandled { add { AddHandler(EventKey.DebuggerExceptionNotHandled, value); } remove { RemoveHandler(EventKey.DebuggerExceptionNotHandled, value); } }
		public static event DebuggerExceptionThrownHandler DebuggerExceptionThrown { add { AddHandler(EventKey.DebuggerExceptionThrown, value); } remove { RemoveHandler(EventKey.DebuggerExceptionThrown, value); } }
		/// <summary>
		/// These keys are EventKey values, so only FireHandler(EventKey, ...) reaches their
		/// subscribers.
		/// </summary>
		public static event DefaultHandler SolutionOpened { add { AddHandler(EventKey.SolutionOpened, value); } remove { RemoveHandler(EventKey.SolutionOpened, value); } }
		public static event WindowActivatedHandler WindowActivated { add { AddHandler(EventKey.WindowActivated, value); } remove { RemoveHandler(EventKey.WindowActivated, value); } }
		public static event TextEditorLineChangedHandler TextEditorLineChanged { add { AddHandler(EventKey.TextEditorLineChanged, value); } remove { RemoveHandler(EventKey.TextEditorLineChanged, value); } }
		/// <summary>
		/// Raised from CommandEventSink for host commands, with the resolved command name.
		/// </summary>
		public static event CommandExecutingEventHandler CommandExecuting { add { AddHandler(SolriNexEventKey.CommandExecuting, value); } remove { RemoveHandler(SolriNexEventKey.CommandExecuting, value); } }
		public static event CommandExecutedEventHandler CommandExecuted { add { AddHandler(SolriNexEventKey.CommandExecuted, value); } remove { RemoveHandler(SolriNexEventKey.CommandExecuted, value); } }
		/// <summary>
		/// Both action events share one handler type but use separate keys, so subscribing to one
		/// never triggers the other.
		/// </summary>
		public static event CommandExecuteEventHandler BeforeActionExecute { add { AddHandler(SolriNexEventKey.BeforeActionExecute, value); } remove { RemoveHandler(SolriNexEventKey.BeforeActionExecute, value); } }
		public static event CommandExecuteEventHandler AfterActionExecute { add { AddHandler(SolriNexEventKey.AfterActionExecute, value); } remove { RemoveHandler(SolriNexEventKey.AfterActionExecute, value); } }
		public static event ZenmeRixLoadedEventHandler ZenmeRixLoaded { add { AddHandler(SolriNexEventKey.ZenmeRixLoaded, value); } remove { RemoveHandler(SolriNexEventKey.ZenmeRixLoaded, value); } }
		public static event ZenmeRixUnloadingEventHandler ZenmeRixUnloading { add { AddHandler(SolriNexEventKey.ZenmeRixUnloading, value); } remove { RemoveHandler(SolriNexEventKey.ZenmeRixUnloading, value); } }
		public static event SolriNexStateChangedEventHandler SolriNexStateChanged { add { AddHandler(SolriNexEventKey.SolriNexStateChanged, value); } remove { RemoveHandler(SolriNexEventKey.SolriNexStateChanged, value); } }
		public static event SolutionConfigurationChangedEventHandler SolutionConfigurationChanged { add { AddHandler(SolriNexEventKey.SolutionConfigurationChanged, value); } remove { RemoveHandler(SolriNexEventKey.SolutionConfigurationChanged, value); } }
		public static event ProjectConfigurationChangedEventHandler ProjectConfigurationChanged { add { AddHandler(SolriNexEventKey.ProjectConfigurationChanged, value); } remove { RemoveHandler(SolriNexEventKey.ProjectConfigurationChanged, value); } }
		public static event CaretMovedEventHandler CaretMoved { add { AddHandler(SolriNexEventKey.CaretMoved, value); } remove { RemoveHandler(SolriNexEventKey.CaretMoved, value); } }
		public static event SelectionChangedEventHandler SelectionChanged { add { AddHandler(SolriNexEventKey.SelectionChanged, value); } remove { RemoveHandler(SolriNexEventKey.SelectionChanged, value); } }
		public static event AfterParseEventHandler AfterParse { add { AddHandler(SolriNexEventKey.AfterParse, value); } remove { RemoveHandler(SolriNexEventKey.AfterParse, value); } }
		public static event BeforeParseEventHandler BeforeParse { add { AddHandler(SolriNexEventKey.BeforeParse, value); } remove { RemoveHandler(SolriNexEventKey.BeforeParse, value); } }
		public static event EditorIdleEventHandler EditorIdle { add { AddHandler(SolriNexEventKey.EditorIdle, value); } remove { RemoveHandler(SolriNexEventKey.EditorIdle, value); } }
		public static event SimpleEventHandler EditorFontChanged { add { AddHandler(SolriNexEventKey.EditorFontChanged, value); } remove { RemoveHandler(SolriNexEventKey.EditorFontChanged, value); } }
		public static event SimpleEventHandler FontAndColorPrefsChanged { add { AddHandler(SolriNexEventKey.FontAndColorPrefsChanged, value); } remove { RemoveHandler(SolriNexEventKey.FontAndColorPrefsChanged, value); } }
		public static event LanguageOptionsChangedEventHandler LanguageOptionsChanged { add { AddHandler(SolriNexEventKey.LanguageOptionsChanged, value); } remove { RemoveHandler(SolriNexEventKey.LanguageOptionsChanged, value); } }
		public static event KeyPressedEventHandler KeyPressed { add { AddHandler(SolriNexEventKey.KeyPressed, value); } remove { RemoveHandler(SolriNexEventKey.KeyPressed, value); } }
		public static event EditorPaintEventHandler EditorPaintForeground { add { AddHandler(SolriNexEventKey.EditorPaintForeground, value); } remove { RemoveHandler(SolriNexEventKey.EditorPaintForeground, value); } }
		public static event EditorScrolledEventHandler EditorScrolled { add { AddHandler(SolriNexEventKey.EditorScrolled, value); } remove { RemoveHandler(SolriNexEventKey.EditorScrolled, value); } }
		public static event EditorMappingChangedEventHandler EditorMappingChanged { add { AddHandler(SolriNexEventKey.EditorMappingChanged, value); } remove { RemoveHandler(SolriNexEventKey.EditorMappingChanged, value); } }
		public static event TextViewHandler TextViewActivated { add { AddHandler(SolriNexEventKey.TextViewActivated, value); } remove { RemoveHandler(SolriNexEventKey.TextViewActivated, value); } }
		public static event TextChangedEventHandler PreTextChanged { add { AddHandler(SolriNexEventKey.PreTextChanged, value); } remove { RemoveHandler(SolriNexEventKey.PreTextChanged, value); } }
		public static event TextChangedEventHandler TextChanged { add { AddHandler(SolriNexEventKey.TextChanged, value); } remove { RemoveHandler(SolriNexEventKey.TextChanged, value); } }
		public static event HookWindowEventHandler HookWindowCreate { add { AddHandler(SolriNexEventKey.HookWindowCreate, value); } remove { RemoveHandler(SolriNexEventKey.HookWindowCreate, value); } }
		public static event LinkedIdentifierEventHandler LinkedIdentifierDispose { add { AddHandler(SolriNexEventKey.LinkedIdentifierDispose, value); } remove { RemoveHandler(SolriNexEventKey.LinkedIdentifierDispose, value); } }
		/// <summary>
		/// The decorate raisers pass a null first argument and then the args, so handlers of these
		/// three events take two parameters.
		/// </summary>
		public static event DecorateLanguageElementEventHandler DecorateLanguageElement { add { AddHandler(EventKey.DecorateLanguageElement, value); } remove { RemoveHandler(EventKey.DecorateLanguageElement, value); } }
		public static event DecorateCodeIssueEventHandler DecorateCodeIssue { add { AddHandler(EventKey.DecorateCodeIssue, value); } remove { RemoveHandler(EventKey.DecorateCodeIssue, value); } }
		public static event DecorateEditorEventHandler DecorateEditor { add { AddHandler(EventKey.DecorateEditor, value); } remove { RemoveHandler(EventKey.DecorateEditor, value); } }
		public static event RegionsCollapsedEventHandler RegionsCollapsed { add { AddHandler(SolriNexEventKey.RegionsCollapsed, value); } remove { RemoveHandler(SolriNexEventKey.RegionsCollapsed, value); } }
		public static event RegionsExpandedEventHandler RegionsExpanded { add { AddHandler(SolriNexEventKey.RegionsExpanded, value); } remove { RemoveHandler(SolriNexEventKey.RegionsExpanded, value); } }
		public static event HintsAppearanceChangedEventHandler HintsAppearanceChanged { add { AddHandler(SolriNexEventKey.HintsAppearanceChanged, value); } remove { RemoveHandler(SolriNexEventKey.HintsAppearanceChanged, value); } }
		public static event ColorSettingsChangedEventHandler ColorSettingsChanged { add { AddHandler(SolriNexEventKey.ColorSettingsChanged, value); } remove { RemoveHandler(SolriNexEventKey.ColorSettingsChanged, value); } }
		public static event DocumentSetTextEventHandler DocumentSetText { add { AddHandler(SolriNexEventKey.DocumentSetText, value); } remove { RemoveHandler(SolriNexEventKey.DocumentSetText, value); } }
		public static event PopupMemberMenuEventHandler PopupMemberMenu { add { AddHandler(SolriNexEventKey.PopupMemberMenu, value); } remove { RemoveHandler(SolriNexEventKey.PopupMemberMenu, value); } }
		public static event AchievementChangedEventHandler AchievementChanged { add { AddHandler(SolriNexEventKey.AchievementChanged, value); } remove { RemoveHandler(SolriNexEventKey.AchievementChanged, value); } }
		/// <summary>
		/// Undo and Redo share their handler types but have six distinct keys, one per phase and
		/// direction.
		/// </summary>
		public static event UndoRedoActionExecutingEventHandler UndoActionExecuting { add { AddHandler(SolriNexEventKey.UndoActionExecuting, value); } remove { RemoveHandler(SolriNexEventKey.UndoActionExecuting, value); } }
		public static event UndoRedoActionExecutedEventHandler UndoActionExecuted { add { AddHandler(SolriNexEventKey.UndoActionExecuted, value); } remove { RemoveHandler(SolriNexEventKey.UndoActionExecuted, value); } }
		public static event UndoRedoActionCancelledEventHandler UndoActionCancelled { add { AddHandler(SolriNexEventKey.UndoActionCancelled, value); } remove { RemoveHandler(SolriNexEventKey.UndoActionCancelled, value); } }
		public static event UndoRedoActionExecutingEventHandler RedoActionExecuting { add { AddHandler(SolriNexEventKey.RedoActionExecuting, value); } remove { RemoveHandler(SolriNexEventKey.RedoActionExecuting, value); } }
		public static event UndoRedoActionExecutedEventHandler RedoActionExecuted { add { AddHandler(SolriNexEventKey.RedoActionExecuted, value); } remove { RemoveHandler(SolriNexEventKey.RedoActionExecuted, value); } }
		public static event UndoRedoActionCancelledEventHandler RedoActionCancelled { add { AddHandler(SolriNexEventKey.RedoActionCancelled, value); } remove { RemoveHandler(SolriNexEventKey.RedoActionCancelled, value); } }
		public static event EditorSizeChangedEventHandler EditorSizeChanged { add { AddHandler(SolriNexEventKey.EditorSizeChanged, value); } remove { RemoveHandler(SolriNexEventKey.EditorSizeChanged, value); } }
		public static event EditorMouseEventHandler EditorMouseHover { add { AddHandler(SolriNexEventKey.EditorMouseHover, value); } remove { RemoveHandler(SolriNexEventKey.EditorMouseHover, value); } }
		public static event EditorZoomLevelChangedEventHandler EditorZoomLevelChanged { add { AddHandler(SolriNexEventKey.EditorZoomLevelChanged, value); } remove { RemoveHandler(SolriNexEventKey.EditorZoomLevelChanged, value); } }
		public static event VsTextEditPaneEventHandler VsTextEditPaneCreate { add { AddHandler(SolriNexEventKey.VsTextEditPaneCreate, value); } remove { RemoveHandler(SolriNexEventKey.VsTextEditPaneCreate, value); } }
		public static event VsTextEditPaneEventHandler VsTextEditPaneBeforeDestroy { add { AddHandler(SolriNexEventKey.VsTextEditPaneBeforeDestroy, value); } remove { RemoveHandler(SolriNexEventKey.VsTextEditPaneBeforeDestroy, value); } }
		public static event VsTextEditPaneEventHandler VsTextEditPaneDestroy { add { AddHandler(SolriNexEventKey.VsTextEditPaneDestroy, value); } remove { RemoveHandler(SolriNexEventKey.VsTextEditPaneDestroy, value); } }
		#endregion

		#region Raisers
		/// <summary>
		/// Each raiser runs the subscribers synchronously on the caller's thread, with the args
		/// object as the only argument. A handler's exception is logged and does not reach the
		/// caller.
		/// </summary>
		public static void OnSolutionBuildStarting(SolutionBuildStartingEventArgs ea) { FireHandler(SolriNexEventKey.SolutionBuildStarting, ea); }
		public static void OnSolutionBuildDone(SolutionBuildDoneEventArgs ea) { FireHandler(SolriNexEventKey.SolutionBuildDone, ea); }
		public static void OnSolutionConfigurationChanged(SolutionConfigurationChangedEventArgs ea) { FireHandler(SolriNexEventKey.SolutionConfigurationChanged, ea); }
		public static void OnCommandExecuting(CommandExecutingEventArgs ea) { FireHandler(SolriNexEventKey.CommandExecuting, ea); }
		public static void OnCommandExecuted(CommandExecutedEventArgs ea) { FireHandler(SolriNexEventKey.CommandExecuted, ea); }
		public static void OnBeforeActionExecute(ExecuteEventArgs ea) { FireHandler(SolriNexEventKey.BeforeActionExecute, ea); }
		public static void OnAfterActionExecute(ExecuteEventArgs ea) { FireHandler(SolriNexEventKey.AfterActionExecute, ea); }
		public static void OnZenmeRixLoaded(ZenmeRixLoadedEventArgs ea) { FireHandler(SolriNexEventKey.ZenmeRixLoaded, ea); }
		public static void OnZenmeRixUnloading(ZenmeRixUnloadingEventArgs ea) { FireHandler(SolriNexEventKey.ZenmeRixUnloading, ea); }
		public static void OnAfterParse(AfterParseEventArgs ea) { FireHandler(SolriNexEventKey.AfterParse, ea); }
		public static void OnEditorIdle(EditorIdleEventArgs ea) { FireHandler(SolriNexEventKey.EditorIdle, ea); }
		public static void OnSelectionChanged(SelectionChangedEventArgs ea) { FireHandler(SolriNexEventKey.SelectionChanged, ea); }
		public static void OnEditorPaintForeground(EditorPaintEventArgs ea) { FireHandler(SolriNexEventKey.EditorPaintForeground, ea); }
		public static void OnTextViewActivated(TextViewEventArgs ea) { FireHandler(SolriNexEventKey.TextViewActivated, ea); }
		/// <summary>
		/// The null fills the first of the two parameters the decorate handlers take.
		/// </summary>
		public static void OnDecorateLanguageElement(DecorateLanguageElementEventArgs ea) { FireHandler(EventKey.DecorateLanguageElement, null, ea); }
		public static void OnDecorateCodeIssue(DecorateCodeIssueEventArgs ea) { FireHandler(EventKey.DecorateCodeIssue, null, ea); }
		public static void OnDecorateEditor(DecorateEditorEventArgs ea) { FireHandler(EventKey.DecorateEditor, null, ea); }
		public static void OnHintsAppearanceChanged(HintsAppearanceChangedEventArgs ea) { FireHandler(SolriNexEventKey.HintsAppearanceChanged, ea); }
		public static void OnColorSettingsChanged(ColorSettingsChangedEventArgs ea) { FireHandler(SolriNexEventKey.ColorSettingsChanged, ea); }
		public static void OnDocumentTextSet(DocumentSetTextEventArgs ea) { FireHandler(SolriNexEventKey.DocumentSetText, ea); }
		public static void OnPopupMemberMenu(PopupMemberMenuEventArgs ea) { FireHandler(SolriNexEventKey.PopupMemberMenu, ea); }
		public static void OnAchievementChanged(AchievementChangedEventArgs ea) { FireHandler(SolriNexEventKey.AchievementChanged, ea); }
		public static void OnUndoActionExecuting(UndoRedoActionExecutingEventArgs ea) { FireHandler(SolriNexEventKey.UndoActionExecuting, ea); }
		public static void OnUndoActionExecuted(UndoRedoActionExecutedEventArgs ea) { FireHandler(SolriNexEventKey.UndoActionExecuted, ea); }
		public static void OnUndoActionCancelled(UndoRedoActionCancelledEventArgs ea) { FireHandler(SolriNexEventKey.UndoActionCancelled, ea); }
		public static void OnRedoActionExecuting(UndoRedoActionExecutingEventArgs ea) { FireHandler(SolriNexEventKey.RedoActionExecuting, ea); }
		public static void OnRedoActionExecuted(UndoRedoActionExecutedEventArgs ea) { FireHandler(SolriNexEventKey.RedoActionExecuted, ea); }
		public static void OnRedoActionCancelled(UndoRedoActionCancelledEventArgs ea) { FireHandler(SolriNexEventKey.RedoActionCancelled, ea); }
		public static void OnEditorSizeChanged(EditorEventArgs ea) { FireHandler(SolriNexEventKey.EditorSizeChanged, ea); }
		public static void OnEditorMouseHover(EditorMouseEventArgs ea) { FireHandler(SolriNexEventKey.EditorMouseHover, ea); }
		public static void OnEditorZoomLevelChanged(EditorEventArgs ea) { FireHandler(SolriNexEventKey.EditorZoomLevelChanged, ea); }
		/// <summary>
		/// The window handle is boxed into the args array and passed as the only argument.
		/// </summary>
		public static void OnVsTextEditPaneCreate(IntPtr handle) { FireHandler(SolriNexEventKey.VsTextEditPaneCreate, handle); }
		public static void OnVsTextEditPaneBeforeDestroy(IntPtr handle) { FireHandler(SolriNexEventKey.VsTextEditPaneBeforeDestroy, handle); }
		public static void OnVsTextEditPaneDestroy(IntPtr handle) { FireHandler(SolriNexEventKey.VsTextEditPaneDestroy, handle); }
		#endregion

		private partial class VSEventManager
		{
			/// <summary>
			/// The automation root handed to every sink before it starts.
			/// </summary>
			readonly EnvDTE.DTE _DTE;
			/// <summary>
			/// Holds only the sinks whose start finished without an exception, in start order.
			/// </summary>
			readonly List<VSEventSink> _Sinks = new List<VSEventSink>();

			public VSEventManager(EnvDTE.DTE dte)
			{
				_DTE = dte;
			}
			public void Start()
			{
				// Enum.GetValues returns the values sorted, and one sink is created and started
				// for each.
				foreach (VSEventGroup group in Enum.GetValues(typeof(VSEventGroup)))
				{
					VSEventSink sink = CreateSink(group);
					// Set before DoStart because GetEventsObject reads DTE. With a null DTE, no
					// field is filled and the sink hooks nothing.
					sink.DTE = _DTE;
					try
					{
						sink.DoStart();
						// A sink is added only after a successful start, so Stop never calls
						// DoStop on a sink that failed to start.
						_Sinks.Add(sink);
					}
					catch (Exception e)
					{
						Log.SendException(string.Format("Could not hook the {0} events", group), e);
					}
				}
			}
			public void Stop()
			{
				// Unhooks in reverse of the start order.
				for (int i = _Sinks.Count - 1; i >= 0; i--)
				{
					try
					{
						// One sink failing to unhook is logged, and the remaining sinks are still
						// stopped.
						_Sinks[i].DoStop();
					}
					catch (Exception e)
					{
						Log.SendException("Could not unhook events", e);
					}
				}
				// Emptied, so a second Stop finds nothing to do.
				_Sinks.Clear();
			}
			static VSEventSink CreateSink(VSEventGroup group)
			{
				// One sink class per group. Any value not listed, including values added to the
				// enum later, falls to the default branch.
				switch (group)
				{
					case VSEventGroup.Build: return new BuildEventSink();
					case VSEventGroup.Command: return new CommandEventSink();
					case VSEventGroup.Debugger: return new DebuggerEventSink();
					case VSEventGroup.Document: return new DocumentEventSink();
					case VSEventGroup.DTE: return new DTEEventSink();
					case VSEventGroup.Find: return new FindEventSink();
					case VSEventGroup.MiscellaneousFile: return new MiscellaneousFileEventSink();
					case VSEventGroup.OutputWindow: return new OutputWindowEventSink();
					case VSEventGroup.ProjectItem: return new ProjectItemEventSink();
					case VSEventGroup.Selection: return new SelectionEventSink();
					case VSEventGroup.Solution: return new SolutionEventSink();
					case VSEventGroup.SolutionItem: return new SolutionItemEventSink();
					case VSEventGroup.TextEditor: return new TextEditorEventSink();
					case VSEventGroup.Window: return new WindowEventSink();
					default: return new VSCoreSolutionEventSink();
				}
			}

			/// <summary>
			/// One group of automation events. By default the sink's field of an automation events type is
			/// filled from DTE.Events, and each of its eh&lt;Event&gt; methods is attached to that event.
			/// </summary>
			private abstract class VSEventSink
			{
				/// <summary>
				/// Each entry records source, event and delegate, so Stop can detach exactly what
				/// Attach added.
				/// </summary>
				readonly List<KeyValuePair<object, KeyValuePair<EventInfo, Delegate>>> _Attached = new List<KeyValuePair<object, KeyValuePair<EventInfo, Delegate>>>();

				public EnvDTE.DTE DTE { get; set; }
				/// <summary>
				/// Used only in the message logged after a successful start.
				/// </summary>
				protected abstract string Name { get; }

				internal void DoStart()
				{
					Start();
					// Logged only when Start returns; an exception skips the message and
					// propagates to the manager.
					DevExpress.SolriNex.Diagnostics.Events.Log.SendMsg("{0} events hooked.", Name);
				}
				internal void DoStop()
				{
					Stop();
				}
				protected virtual void Start()
				{
					// GetFields on the runtime type returns the private fields of the concrete
					// sink. Private fields of VSEventSink itself are not included, so _Attached is
					// never visited.
					foreach (FieldInfo field in GetType().GetFields(BindingFlags.Instance | BindingFlags.NonPublic))
					{
						object source = GetEventsObject(field);
						// Fields whose type is not one of the automation events types handled in
						// GetEventsObject are left untouched.
						if (source == null)
							continue;
						// Storing the events object in the field keeps it reachable for as long as
						// the sink lives, along with the handlers attached to it.
						field.SetValue(this, source);
						// The events are looked up by the field's declared type, not by the
						// runtime type of the object.
						Attach(source, field.FieldType);
					}
				}
				protected virtual void Stop()
				{
					foreach (KeyValuePair<object, KeyValuePair<EventInfo, Delegate>> item in _Attached)
						item.Value.Key.RemoveEventHandler(item.Key, item.Value.Value);
					_Attached.Clear();
				}
				object GetEventsObject(FieldInfo field)
				{
					// Without a DTE or its Events object, every field is skipped.
					EnvDTE.Events events = DTE == null ? null : DTE.Events;
					if (events == null)
						return null;
					// Types are matched exactly, so a field must be declared with one of these
					// types to be filled.
					Type type = field.FieldType;
					// null is passed as the filter argument.
					if (type == typeof(EnvDTE.DocumentEvents)) return events.get_DocumentEvents(null);
					if (type == typeof(EnvDTE.DTEEvents)) return events.DTEEvents;
					if (type == typeof(EnvDTE.FindEvents)) return events.FindEvents;
					if (type == typeof(EnvDTE.OutputWindowEvents)) return events.get_OutputWindowEvents("");
					if (type == typeof(EnvDTE.SelectionEvents)) return events.SelectionEvents;
					if (type == typeof(EnvDTE.SolutionEvents)) return events.SolutionEvents;
					if (type == typeof(EnvDTE.TextEditorEvents)) return events.get_TextEditorEvents(null);
					if (type == typeof(EnvDTE.WindowEvents)) return events.get_WindowEvents(null);
					if (type == typeof(EnvDTE.BuildEvents)) return events.BuildEvents;
					if (type == typeof(EnvDTE.DebuggerEvents)) return events.DebuggerEvents;
					if (type == typeof(EnvDTE.CommandEvents)) return events.get_CommandEvents("{00000000-0000-0000-0000-000000000000}", 0);
					// The choice rests on the field name, compared ordinally and case-sensitively.
					// For example, m_MiscFilesEvents gets MiscFilesEvents, and
					// m_SolutionItemsEvents gets SolutionItemsEvents.
					if (type == typeof(EnvDTE.ProjectItemsEvents))
						return field.Name.IndexOf("Misc", StringComparison.Ordinal) >= 0 ? events.MiscFilesEvents : events.SolutionItemsEvents;
					return null;
				}
				/// <summary>
				/// Attaches each eh&lt;Event&gt; method of the sink to the event of that name on the source.
				/// </summary>
				protected void Attach(object source, Type eventsType)
				{
					List<EventInfo> events = new List<EventInfo>();
					// Events declared on the interfaces are gathered as well as those on the type
					// itself, since a type reports only the events it declares.
					foreach (Type type in eventsType.GetInterfaces())
						events.AddRange(type.GetEvents());
					events.AddRange(eventsType.GetEvents());
					foreach (EventInfo info in events)
					{
						// The method name comes from the event name, for example event
						// OnBuildBegin maps to ehOnBuildBegin. The lookup covers non-public
						// instance methods of the concrete sink. Events without a matching method
						// are skipped.
						MethodInfo method = GetType().GetMethod("eh" + info.Name, BindingFlags.Instance | BindingFlags.NonPublic);
						if (method == null)
							continue;
						// With throwOnBindFailure set to false, a method whose signature does not
						// fit the event's delegate type yields null instead of an exception, and
						// is then skipped.
						Delegate handler = Delegate.CreateDelegate(info.EventHandlerType, this, method, false);
						if (handler == null)
							continue;
						info.AddEventHandler(source, handler);
						// Recorded right after attaching, so Stop can remove it even if a later
						// event fails.
						_Attached.Add(new KeyValuePair<object, KeyValuePair<EventInfo, Delegate>>(source, new KeyValuePair<EventInfo, Delegate>(info, handler)));
					}
				}
			}

			private class BuildEventSink : VSEventSink
			{
				/// <summary>
				/// Filled by the base Start from DTE.Events.BuildEvents, which also attaches the eh
				/// methods below.
				/// </summary>
				private EnvDTE.BuildEvents m_BuildEvents;

				protected override string Name { get { return "Build"; } }

				private void ehOnBuildBegin(EnvDTE.vsBuildScope Scope, EnvDTE.vsBuildAction Action)
				{
					// Scope and Action are passed as two separate arguments, in that order, so
					// BuildBegin handlers receive them directly.
					FireHandler(EventKey.BuildBegin, Scope, Action);
				}
				private void ehOnBuildDone(EnvDTE.vsBuildScope Scope, EnvDTE.vsBuildAction Action)
				{
					FireHandler(EventKey.BuildDone, Scope, Action);
				}
				private void ehOnBuildProjConfigBegin(string Project, string ProjectConfig, string Platform, string SolutionConfig)
				{
					// The project name, the project and solution configurations and the platform
					// are passed as four strings, in that order.
					FireHandler(EventKey.BuildProjectBegin, Project, ProjectConfig, Platform, SolutionConfig);
				}
				private void ehOnBuildProjConfigDone(string Project, string ProjectConfig, string Platform, string SolutionConfig, bool Success)
				{
					FireHandler(EventKey.BuildProjectDone, Project, ProjectConfig, Platform, SolutionConfig, Success);
				}
			}

			private class CommandEventSink : VSEventSink
			{
				/// <summary>
				/// Filled by the base Start through get_CommandEvents, which also attaches
				/// ehBeforeExecute and ehAfterExecute.
				/// </summary>
				private EnvDTE.CommandEvents m_CommandEvents;

				protected override string Name { get { return "Command"; } }

				string GetCommandName(string guid, int id)
				{
					try
					{
						// Looks up the command by its GUID and numeric ID to get its display name.
						EnvDTE.Command command = DTE.Commands.Item(guid, id);
						return command == null ? string.Empty : command.Name;
					}
					catch (ArgumentException)
					{
						// A lookup that throws ArgumentException gives an empty name, as a null
						// command does, so handlers always receive a string.
						return string.Empty;
					}
				}
				private void ehBeforeExecute(string Guid, int ID, object CustomIn, object CustomOut, ref bool CancelDefault)
				{
					// The name is resolved anew on every command before the handlers run.
					CommandExecutingEventArgs ea = new CommandExecutingEventArgs(GetCommandName(Guid, ID), Guid, ID, CustomIn, CustomOut, CancelDefault);
					FireHandler(SolriNexEventKey.CommandExecuting, ea);
					// Written back through the ref parameter, so the host sees the handlers'
					// decision on skipping the command's default action.
					CancelDefault = ea.Cancel;
				}
				private void ehAfterExecute(string Guid, int ID, object CustomIn, object CustomOut)
				{
					FireHandler(SolriNexEventKey.CommandExecuted, new CommandExecutedEventArgs(GetCommandName(Guid, ID), Guid, ID, CustomIn, CustomOut));
				}
			}

			private partial class DebuggerEventSink : VSEventSink
			{
				/// <summary>
				/// Filled by the base Start from DTE.Events.DebuggerEvents, which also attaches the
				/// eh methods below.
				/// </summary>
				private EnvDTE.DebuggerEvents m_DebuggerEvents;

				protected override string Name { get { return "Debugger"; } }

				private void ehOnEnterBreakMode(EnvDTE.dbgEventReason Reason, ref EnvDTE.dbgExecutionAction ExecutionAction)
				{
					// The current action is copied into the args so handlers can read or change
					// it.
					DebuggerEnterBreakModeEventArgs ea = new DebuggerEnterBreakModeEventArgs(Reason, ExecutionAction);
					FireHandler(EventKey.DebuggerEnterBreakMode, ea);
					// Written back through the ref parameter, so a handler's choice of how to
					// continue reaches the debugger.
					if (ExecutionAction != ea.ExecutionAction)
						ExecutionAction = ea.ExecutionAction;
				}
				private void ehOnEnterDesignMode(EnvDTE.dbgEventReason Reason)
				{
					FireHandler(EventKey.DebuggerEnterDesignMode, new DebuggerEnterModeEventArgs(Reason));
				}
				private void ehOnEnterRunMode(EnvDTE.dbgEventReason Reason)
				{
					FireHandler(EventKey.DebuggerEnterRunMode, new DebuggerEnterModeEventArgs(Reason));
				}
				private void ehOnContextChanged(EnvDTE.Process NewProcess, EnvDTE.Program NewProgram, EnvDTE.Thread NewThread, EnvDTE.StackFrame NewStackFrame)
				{
					// The four new context objects are wrapped in one args object.
					FireHandler(EventKey.DebuggerContextChanged, new DebuggerContextChangedEventArgs(NewProcess, NewProgram, NewThread, NewStackFrame));
				}
			}

			private partial class ProjectItemEventSink : VSEventSink
			{
				/// <summary>
				/// Hooks the project item events of one language, as the host names them (DTE.Events.GetObject).
				/// </summary>
				private void AddProjectItemEvents(string name, string displayName)
				{
					EnvDTE.ProjectItemsEvents events = null;
					try
					{
						// An unknown name can throw, and an object that is not a
						// ProjectItemsEvents becomes null through the as cast.
						events = DTE.Events.GetObject(name) as EnvDTE.ProjectItemsEvents;
					}
					catch (Exception e)
					{
						// Logged and not rethrown, so a missing language leaves the other groups
						// and languages unaffected.
						DevExpress.SolriNex.Diagnostics.Events.Log.SendMsg("No project item events for {0}: {1}", displayName, e.Message);
					}
					if (events == null)
						return;
					// The indexer replaces any earlier entry with the same name.
					m_ProjectItemEventsTable[name] = events;
					// Attaches this sink's eh methods to the new source. Calling again with the
					// same name attaches again, and both attachments are recorded, so Stop removes
					// both.
					Attach(events, typeof(EnvDTE.ProjectItemsEvents));
				}
			}
		}
	}
}
