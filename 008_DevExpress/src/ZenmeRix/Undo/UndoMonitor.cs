/*
 * Watches Visual Studio undo and redo commands for the active text buffer and raises executing,
 * cancelled and executed notifications through EventNexus. It also keeps linked undo transactions
 * that span several text buffers. The command handlers send both standard command sets to the same
 * undo or redo path. The executing path pushes an ExecutingAction onto a stack, and the matching
 * executed path pops it. Linked transactions are opened, collect changed buffers, and are then
 * closed into m_Transactions under their Guid. Undo checks these transactions for blocking
 * buffers, and the editor idle handler disposes the ones that have become invalid.
 */
using System;
using System.Collections;
using System.ComponentModel.Design;
using System.Windows.Forms;
using Microsoft.VisualStudio;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Collections;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.ZenmeRix.Undo {
    /// <summary>
    /// State is created and events are subscribed in InitializeMonitor, and both are torn down in
    /// FinalizeMonitor, so the handlers and linked-undo methods rely on running between those two
    /// calls.
    /// </summary>
    internal sealed class UndoMonitor : Monitor {
        /// <summary>
        /// Holds one ExecutingAction for each undo or redo command that passed the executing
        /// checks. It is pushed in the executing handler and popped in the matching executed
        /// handler.
        /// </summary>
        private Stack m_ExecutingActionStack;
        /// <summary>
        /// Closed linked undo transactions keyed by their Guid ID. An entry is removed only when
        /// the editor idle handler finds it invalid.
        /// </summary>
        private Hashtable m_Transactions;
        /// <summary>
        /// The transaction that is currently collecting changed text buffers, or null when none is
        /// open. IsLinkedUndoOpen reports whether it is non-null.
        /// </summary>
        private LinkedUndoTransaction m_ActiveTransaction = null;

        protected internal override void InitializeMonitor(InitializeCause cause) {
            m_ExecutingActionStack = new Stack();
            m_Transactions = DictionaryFactory.CreateAdaptiveHash();
            // Without these subscriptions nothing in this monitor runs, because every undo, redo
            // and cleanup path starts from these three events.
            EventNexus.CommandExecuting += new CommandExecutingEventHandler(ehCommandExecuting);
            EventNexus.CommandExecuted += new CommandExecutedEventHandler(ehCommandExecuted);
            EventNexus.EditorIdle += new EditorIdleEventHandler(ehEditorIdle);
        }

        protected internal override void FinalizeMonitor(FinalizeCause cause) {
            // Removing with a new delegate instance works because delegate equality compares the
            // target and the method.
            EventNexus.CommandExecuting -= new CommandExecutingEventHandler(ehCommandExecuting);
            EventNexus.CommandExecuted -= new CommandExecutedEventHandler(ehCommandExecuted);
            EventNexus.EditorIdle -= new EditorIdleEventHandler(ehEditorIdle);
            m_Transactions = null;
            m_ExecutingActionStack = null;
        }

        protected internal override string Name { get { return "UndoMonitor"; } }

        private void ehCommandExecuting(CommandExecutingEventArgs ea) {
            // Defaults to a single step. A boxed int in CustomIn, for example 3 for a multi-level
            // undo of three items, overrides it. A value of any other type is ignored.
            int count = 1;
            if (ea.HasCustomIn) {
                if (ea.CustomIn.GetType() == typeof(int)) {
                    count = (int)ea.CustomIn;
                }
            }
            // Both the 97 and the 2K command sets carry undo and redo IDs, so each is routed the
            // same way, and other commands return untouched. When the executing method returns
            // true, CancelDefault stops Visual Studio from running its own undo or redo.
            if (ea.CommandGroup == VSConstants.GUID_VSStandardCommandSet97) {
                switch (ea.CommandID) {
                    case (int)VSConstants.VSStd97CmdID.Undo:
                    case (int)VSConstants.VSStd97CmdID.MultiLevelUndo:
                        if (OnUndoActionExecuting(count)) {
                            ea.CancelDefault = true;
                            return;
                        }
                        break;
                    case (int)VSConstants.VSStd97CmdID.Redo:
                    case (int)VSConstants.VSStd97CmdID.MultiLevelRedo:
                        if (OnRedoActionExecuting(count)) {
                            ea.CancelDefault = true;
                            return;
                        }
                        break;
                    default:
                        return;
                }
            } else if (ea.CommandGroup == VSConstants.VSStd2K) {
                switch (ea.CommandID) {
                    case (int)VSConstants.VSStd2KCmdID.UNDO:
                    case (int)VSConstants.VSStd2KCmdID.UNDONOMOVE:
                        if (OnUndoActionExecuting(count)) {
                            ea.CancelDefault = true;
                            return;
                        }
                        break;
                    case (int)VSConstants.VSStd2KCmdID.REDO:
                    case (int)VSConstants.VSStd2KCmdID.REDONOMOVE:
                        if (OnRedoActionExecuting(count)) {
                            ea.CancelDefault = true;
                            return;
                        }
                        break;
                    default:
                        return;
                }
            }
        }

        private void ehCommandExecuted(CommandExecutedEventArgs ea) {
            // Mirrors the routing in ehCommandExecuting so that the ExecutingAction pushed for a
            // command is popped here once the command finishes.
            if (ea.CommandGroup == VSConstants.GUID_VSStandardCommandSet97) {
                switch (ea.CommandID) {
                    case (int)VSConstants.VSStd97CmdID.Undo:
                    case (int)VSConstants.VSStd97CmdID.MultiLevelUndo:
                        OnUndoActionExecuted();
                        break;
                    case (int)VSConstants.VSStd97CmdID.Redo:
                    case (int)VSConstants.VSStd97CmdID.MultiLevelRedo:
                        OnRedoActionExecuted();
                        break;
                    default:
                        return;
                }
            } else if (ea.CommandGroup == VSConstants.VSStd2K) {
                switch (ea.CommandID) {
                    case (int)VSConstants.VSStd2KCmdID.UNDO:
                    case (int)VSConstants.VSStd2KCmdID.UNDONOMOVE:
                        OnUndoActionExecuted();
                        break;
                    case (int)VSConstants.VSStd2KCmdID.REDO:
                    case (int)VSConstants.VSStd2KCmdID.REDONOMOVE:
                        OnRedoActionExecuted();
                        break;
                    default:
                        return;
                }
            }
        }

        private void ehEditorIdle(EditorIdleEventArgs ea) {
            // An empty table means there is nothing to clean up, so no array is allocated.
            if (m_Transactions.Count == 0) {
                return;
            }
            // The values are copied to an array first because removing from the Hashtable while
            // enumerating Values would invalidate the enumerator.
            LinkedUndoTransaction[] transactions = new LinkedUndoTransaction[m_Transactions.Count];
            m_Transactions.Values.CopyTo(transactions, 0);
            foreach (LinkedUndoTransaction transaction in transactions) {
                if (transaction.IsInvalid()) {
                    m_Transactions.Remove(transaction.ID);
                    // Dispose saves and unlocks the participating buffers. The disposed and
                    // disposing checks keep that from running twice.
                    if (!transaction.IsDisposed && !transaction.IsDisposing) {
                        transaction.Dispose();
                    }
                }
            }
        }

        /// <summary>
        /// Record of one undo or redo command between its executing and executed events. It holds
        /// the description of the last action in the batch and whether a listener or the user
        /// cancelled it.
        /// </summary>
        private class ExecutingAction {
            public readonly string Description;
            public readonly bool Cancelled;
            public ExecutingAction(string description, bool cancelled) {
                this.Description = description;
                this.Cancelled = cancelled;
            }
        }

        /// <summary>
        /// Pops the record pushed by OnRedoActionExecuting. A cancelled record was paired with
        /// CancelDefault, so no executed event is raised for it.
        /// </summary>
        private void OnRedoActionExecuted() {
            TextBufferUndoManager undoManager = GetActiveUndoManager();
            if (undoManager == null) {
                Log.SendErrorWithStackTrace("Redo has executed in Visual Studio but there is no active undo manager.");
                return;
            }
            ExecutingAction action = null;
            if (m_ExecutingActionStack.Count > 0) {
                action = (ExecutingAction)m_ExecutingActionStack.Pop();
            } else {
                // With an empty stack there is no description to report, so the executed
                // notification is skipped after logging.
                Log.SendErrorWithStackTrace("Unexpected: Redo has executed but the executing action stack is empty.");
                return;
            }
            if (action.Cancelled) {
                return;
            }
            EventNexus.OnRedoActionExecuted(new UndoRedoActionExecutedEventArgs(undoManager, action.Description));
        }

        /// <summary>
        /// Returns true to cancel the default redo. It checks count against RedoCount: for example,
        /// count 2 with RedoCount 1 logs an error and returns false without pushing anything.
        /// Otherwise it fetches the actions, lets listeners cancel, and pushes a record in either
        /// case.
        /// </summary>
        private bool OnRedoActionExecuting(int count) {
            TextBufferUndoManager undoManager = GetActiveUndoManager();
            if (undoManager == null) {
                Log.SendErrorWithStackTrace("Redo is executing in Visual Studio but there is no active undo manager.");
                return false;
            }
            if (count < 1 || count > undoManager.RedoCount) {
                Log.SendErrorWithStackTrace("Redo is executing for a redo action that doesn't exist. Expected 1 to {0} but was {1}.", undoManager.RedoCount, count);
                return false;
            }
            IUndoRedoAction[] actions = undoManager.GetRedoActions(count);
            // A length mismatch is only logged as a warning, and the method goes on with whatever
            // actions were returned.
            if (actions.Length != count) {
                Log.SendWarningWithStackTrace("Expected 'count' to equal actions.Length. count = {0}, actions.Length = {1}", count, actions.Length);
            }
            UndoRedoActionExecutingEventArgs args = new UndoRedoActionExecutingEventArgs(undoManager, actions);
            EventNexus.OnRedoActionExecuting(args);
            if (args.Cancel) {
                // Listeners learn about the cancellation right away, and the record is still
                // pushed as cancelled so the executed handler can pop and discard it.
                EventNexus.OnRedoActionCancelled(new UndoRedoActionCancelledEventArgs(undoManager, actions));
                // The last fetched action's description labels the whole batch.
                m_ExecutingActionStack.Push(new ExecutingAction(actions[actions.Length - 1].Description, true));
                return true;
            }
            m_ExecutingActionStack.Push(new ExecutingAction(actions[actions.Length - 1].Description, false));
            return false;
        }

        /// <summary>
        /// Pops the record pushed by OnUndoActionExecuting and raises the executed event only when
        /// that record was not cancelled.
        /// </summary>
        private void OnUndoActionExecuted() {
            TextBufferUndoManager undoManager = GetActiveUndoManager();
            if (undoManager == null) {
                Log.SendErrorWithStackTrace("Undo has executed in Visual Studio but there is no active undo manager.");
                return;
            }
            ExecutingAction action = null;
            if (m_ExecutingActionStack.Count > 0) {
                action = (ExecutingAction)m_ExecutingActionStack.Pop();
            } else {
                Log.SendErrorWithStackTrace("Unexpected: Undo has executed but the executing action stack is empty.");
                return;
            }
            if (action.Cancelled) {
                return;
            }
            EventNexus.OnUndoActionExecuted(new UndoRedoActionExecutedEventArgs(undoManager, action.Description));
        }

        /// <summary>
        /// Works like OnRedoActionExecuting, but after listeners allow the undo it also checks
        /// linked transactions. If other buffers block them, the user is asked whether to continue.
        /// </summary>
        private bool OnUndoActionExecuting(int count) {
            TextBufferUndoManager undoManager = GetActiveUndoManager();
            if (undoManager == null) {
                Log.SendErrorWithStackTrace("Undo is executing in Visual Studio but there is no active undo manager.");
                return false;
            }
            if (count < 1 || count > undoManager.UndoCount) {
                Log.SendErrorWithStackTrace("Undo is executing for an undo action that doesn't exist. Expected 1 to {0} but was {1}.", undoManager.UndoCount, count);
                return false;
            }
            IUndoRedoAction[] actions = undoManager.GetUndoActions(count);
            if (actions.Length != count) {
                Log.SendWarningWithStackTrace("Expected 'count' to equal actions.Length. count = {0}, actions.Length = {1}", count, actions.Length);
            }
            UndoRedoActionExecutingEventArgs args = new UndoRedoActionExecutingEventArgs(undoManager, actions);
            EventNexus.OnUndoActionExecuting(args);
            if (args.Cancel) {
                EventNexus.OnUndoActionCancelled(new UndoRedoActionCancelledEventArgs(undoManager, actions));
                m_ExecutingActionStack.Push(new ExecutingAction(actions[actions.Length - 1].Description, true));
                return true;
            }
            m_ExecutingActionStack.Push(new ExecutingAction(actions[actions.Length - 1].Description, false));
            // Collects the closed linked transactions that any of the undone actions belong to. An
            // action whose link is Guid.Empty is not linked, and an unknown ID is logged and
            // skipped.
            ArrayList transactions = new ArrayList();
            foreach (IUndoRedoAction action in actions) {
                Guid linkedUndoId = undoManager.GetLinkedUndoId(action.Index);
                if (linkedUndoId != Guid.Empty) {
                    // A Hashtable indexer returns null for a missing key instead of throwing,
                    // which is what makes the null check below work.
                    LinkedUndoTransaction trans = (LinkedUndoTransaction)m_Transactions[linkedUndoId];
                    if (trans == null) {
                        Log.SendErrorWithStackTrace("Linked undo transaction with id, {0:b}, not found.", linkedUndoId);
                        continue;
                    }
                    transactions.Add(trans);
                }
            }
            if (transactions.Count > 0) {
                // Blocking buffers are the other participating buffers whose undo managers report
                // BlocksLinkedUndo for the transaction. The active buffer itself is excluded.
                ArrayList blockingTextBuffers = new ArrayList();
                foreach (LinkedUndoTransaction trans in transactions) {
                    blockingTextBuffers.AddRange(trans.GetBlockingTextBuffers(undoManager));
                }
                if (blockingTextBuffers.Count > 0) {
                    // The dialog is shown only when at least one buffer blocks. Undos that involve
                    // no linked transaction, or only non-blocking ones, proceed silently.
                    DialogResult result = MessageBox.Show(DevExpress.SolriNex.Core.SolriNex.IDE, "Performing undo may lose changes in some files. Would you like to continue?", "Files changes are blocking undo", MessageBoxButtons.YesNo, MessageBoxIcon.Warning);
                    if (result == DialogResult.Yes) {
                        // On Yes, each transaction's blocking buffers are unblocked, walking the
                        // collected list from the end, before Visual Studio performs the undo.
                        for (int i = transactions.Count - 1; i >= 0; i--) {
                            ((LinkedUndoTransaction)transactions[i]).UnblockTextBuffers(undoManager);
                        }
                    } else {
                        // On No, the non-cancelled record pushed above is replaced by a cancelled
                        // one so the executed handler raises nothing, and returning true makes the
                        // caller cancel the default undo.
                        m_ExecutingActionStack.Pop();
                        m_ExecutingActionStack.Push(new ExecutingAction(actions[actions.Length - 1].Description, true));
                        return true;
                    }
                }
            }
            // Returning false lets Visual Studio perform the undo.
            return false;
        }

        /// <summary>
        /// Returns the undo manager of the active text buffer, or null when no buffer is active.
        /// The cast assumes the manager is a TextBufferUndoManager.
        /// </summary>
        private TextBufferUndoManager GetActiveUndoManager() {
            ITextBuffer textBuffer = DevExpress.SolriNex.Core.SolriNex.TextBuffers.Active;
            if (textBuffer == null) {
                return null;
            }
            return (TextBufferUndoManager)textBuffer.UndoManager;
        }

        /// <summary>
        /// Starts collecting changed buffers into a new transaction. A second open before close or
        /// abort is logged and ignored, so the first transaction is kept.
        /// </summary>
        public void LinkedUndoOpened() {
            if (IsLinkedUndoOpen) {
                Log.SendErrorWithStackTrace("An attempt was made to open a linked undo transaction but a transaction is already open that has not been closed or aborted.");
                return;
            }
            m_ActiveTransaction = new LinkedUndoTransaction();
        }

        public void LinkedUndoClosed() {
            // Registers the transaction under its ID, then locks each participating buffer and
            // tells its undo manager that the transaction closed. This requires IsLinkedUndoOpen
            // to be true.
            m_Transactions.Add(m_ActiveTransaction.ID, m_ActiveTransaction);
            m_ActiveTransaction.Closed();
            m_ActiveTransaction = null;
        }

        /// <summary>
        /// Disposing an aborted transaction saves and unlocks its buffers. It is never added to
        /// m_Transactions. Calling this when nothing is open does nothing.
        /// </summary>
        public void LinkedUndoAborted() {
            if (m_ActiveTransaction == null) {
                return;
            }
            m_ActiveTransaction.Dispose();
            m_ActiveTransaction = null;
        }

        /// <summary>
        /// The changed buffer is recorded only while a transaction is open. AddTextBuffer ignores
        /// null and duplicate buffers.
        /// </summary>
        public void TextBufferChanged(TextBuffer textBuffer) {
            if (m_ActiveTransaction != null) {
                m_ActiveTransaction.AddTextBuffer(textBuffer);
            }
        }

        public bool IsLinkedUndoOpen { get { return m_ActiveTransaction != null; } }

        /// <summary>
        /// A set of text buffers changed together during one linked operation, identified by a
        /// fresh Guid created at construction.
        /// </summary>
        private class LinkedUndoTransaction : DisposableObject {
            private Guid m_ID;
            private ArrayList m_ParticipatingTextBuffers = new ArrayList();

            public LinkedUndoTransaction() {
                m_ID = Guid.NewGuid();
            }
            
            /// <summary>
            /// Linear scan comparing wrapped buffers by reference, used to keep each buffer in the
            /// list only once.
            /// </summary>
            private bool Contains(TextBuffer textBuffer) {
                foreach (ParticipatingTextBuffer ptb in m_ParticipatingTextBuffers) {
                    if (ptb.TextBuffer == textBuffer) {
                        return true;
                    }
                }
                return false;
            }

            private TextBuffer[] GetParticipatingTextBuffers() {
                int count = m_ParticipatingTextBuffers.Count;
                TextBuffer[] textBuffers = new TextBuffer[count];
                for (int i = 0; i < count; i++) {
                    textBuffers[i] = ((ParticipatingTextBuffer)m_ParticipatingTextBuffers[i]).TextBuffer;
                }
                return textBuffers;
            }

            /// <summary>
            /// Only explicit disposal saves the buffers through SaveItemsDialog and releases the
            /// locks. The list is then set to null, and IsInvalid treats a null list as invalid.
            /// </summary>
            protected override void Dispose(bool disposing) {
                if (!disposing) {
                    return;
                }
                // The buffers are saved before their locks are released.
                SaveItemsDialog.SaveBuffers(GetParticipatingTextBuffers());
                foreach (ParticipatingTextBuffer ptb in m_ParticipatingTextBuffers) {
                    ptb.Unlock();
                }
                m_ParticipatingTextBuffers.Clear();
                m_ParticipatingTextBuffers = null;
            }

            public void AddTextBuffer(TextBuffer textBuffer) {
                if (textBuffer == null || Contains(textBuffer)) {
                    return;
                }
                m_ParticipatingTextBuffers.Add(new ParticipatingTextBuffer(textBuffer));
            }

            /// <summary>
            /// Locks every participating buffer and registers the transaction ID with each buffer's
            /// undo manager.
            /// </summary>
            public void Closed() {
                foreach (ParticipatingTextBuffer ptb in m_ParticipatingTextBuffers) {
                    ptb.Lock();
                    ptb.TextBuffer.UndoManager.LinkedUndoClosed(m_ID);
                }
            }

            /// <summary>
            /// Works on a copy walked backward so that RemoveAt keeps the remaining indices valid.
            /// For example, buffers A (invoked), B (blocking) and C (not blocking) yield [B].
            /// </summary>
            public TextBuffer[] GetBlockingTextBuffers(TextBufferUndoManager invokedUndoManager) {
                ArrayList textBuffers = new ArrayList(GetParticipatingTextBuffers());
                for (int i = textBuffers.Count - 1; i >= 0; i--) {
                    TextBuffer textBuffer = (TextBuffer)textBuffers[i];
                    if (textBuffer == invokedUndoManager.TextBuffer) {
                        textBuffers.RemoveAt(i);
                        continue;
                    }
                    if (!textBuffer.UndoManager.BlocksLinkedUndo(m_ID)) {
                        textBuffers.RemoveAt(i);
                    }
                }
                return (TextBuffer[])textBuffers.ToArray(typeof(TextBuffer));
            }

            /// <summary>
            /// Recomputes the blocking set at call time, so only buffers that still block are
            /// unblocked.
            /// </summary>
            public void UnblockTextBuffers(TextBufferUndoManager invokedUndoManager) {
                TextBuffer[] textBuffers = GetBlockingTextBuffers(invokedUndoManager);
                foreach (TextBuffer textBuffer in textBuffers) {
                    textBuffer.UndoManager.UnblockLinkedUndo(m_ID);
                }
            }

            /// <summary>
            /// The transaction stays valid while at least one participating buffer is still shown
            /// in a window and its undo manager still participates in this ID. An empty or disposed
            /// list counts as invalid.
            /// </summary>
            public bool IsInvalid() {
                bool transactionIsInvalid = true;
                if (m_ParticipatingTextBuffers != null) {
                    foreach (ParticipatingTextBuffer textBufferRecord in m_ParticipatingTextBuffers) {
                        if (textBufferRecord.TextBuffer.WindowCount > 0 && textBufferRecord.TextBuffer.UndoManager.ParticipatesInLinkedUndo(m_ID)) {
                            transactionIsInvalid = false;
                            break;
                        }
                    }
                }
                return transactionIsInvalid;
            }

            public Guid ID { get { return m_ID; } }

            /// <summary>
            /// Pairs one buffer with the lock taken on it when the transaction closes.
            /// </summary>
            private class ParticipatingTextBuffer {
                private TextBuffer m_TextBuffer;
                private ITextBufferLock m_Lock = null;

                public ParticipatingTextBuffer(TextBuffer textBuffer) {
                    // A null buffer is rejected here, but AddTextBuffer already filters null out
                    // before reaching this.
                    if (textBuffer == null) {
                        throw new ArgumentNullException("textBuffer");
                    }
                    m_TextBuffer = textBuffer;
                }

                /// <summary>
                /// A second Lock call does nothing, so each buffer holds at most one lock from this
                /// record.
                /// </summary>
                public void Lock() {
                    if (m_Lock != null) {
                        return;
                    }
                    m_Lock = m_TextBuffer.AddLock();
                }

                /// <summary>
                /// Calling Unlock without a lock does nothing. Clearing the field allows a later
                /// Lock call to take a new lock.
                /// </summary>
                public void Unlock() {
                    if (m_Lock == null) {
                        return;
                    }
                    m_Lock.Release();
                    m_Lock = null;
                }
                
                public TextBuffer TextBuffer { get { return m_TextBuffer; } }
            }
        }

    }
}
