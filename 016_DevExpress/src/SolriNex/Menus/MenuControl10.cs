/*
 * Each member of the wrapper is forwarded to the single host control it holds, and the only other
 * state here is a sort index the host does not keep. Delete runs DeleteControl first and then
 * disposes the wrapper. Subclasses add their own teardown by overriding DeleteControl and CleanUp.
 */
using Microsoft.VisualStudio.CommandBars;
using System;
using DevExpress.SolriNex.VSCore;

namespace DevExpress.SolriNex.Menus
{
    /// <summary>
    /// Wraps one host CommandBarControl; the manager finds it again by the control's InstanceId.
    /// Indexes are 0-based here and 1-based in the host.
    /// </summary>
    public class MenuControl10 : MenuControl
    {
        private CommandBarControl _Control;
        /// <summary>
        /// Stays -1 until set, because the getter only returns this field and never asks the host.
        /// </summary>
        private int _SortedIndex = -1;

        internal MenuControl10(CommandBarControl control)
        {
            if (control == null)
                throw new ArgumentNullException("control");
            _Control = control;
            Initialize();
        }

        /// <summary>
        /// Empty here; MenuButton10 overrides it to unhook its click handler.
        /// </summary>
        protected override void CleanUp()
        {
        }

        protected override bool IsAlive
        {
            get
            {
                try
                {
                    // If this read throws, the control counts as dead; the value itself is
                    // discarded.
                    int dummy = Control.InstanceId;
                    return true;
                }
                catch
                {
                    return false;
                }
            }
        }

        /// <summary>
        /// Overrides unhook events and stop timers first, then call this to delete the host
        /// control.
        /// </summary>
        protected virtual void DeleteControl()
        {
            Control.Delete(false);
        }

        public override void Delete()
        {
            // DeleteControl runs before Dispose so that overrides still reach the host through
            // Control.
            DeleteControl();
            ((IDisposable)this).Dispose();
        }

        /// <summary>
        /// The host may give the moved control as a new object; the wrapper takes it.
        /// </summary>
        public override void MoveTo(MenuBar bar, int index)
        {
            if (bar == null)
                throw new ArgumentNullException("bar");
            // Zero-based index 2 becomes host position 3; a bar that is not a MenuBar10 throws
            // InvalidCastException at the cast.
            CommandBarControl moved = Control.Move(((MenuBar10)bar).Bar, index + 1);
            if (moved != null)
                _Control = moved;
        }

        public override void MoveTo(int index)
        {
            // Stays on the current bar, which is found through Parent.
            MoveTo(Parent, index);
        }

        public override void MoveToEnd()
        {
            // Both arguments are left as Missing, so no bar or position is passed to the host.
            CommandBarControl moved = Control.Move(System.Type.Missing, System.Type.Missing);
            if (moved != null)
                _Control = moved;
        }

        public CommandBarControl Control
        {
            get
            {
                if (_Control == null)
                    throw new ObjectDisposedException("Control");
                return _Control;
            }
        }

        public override int InstanceId { get { return Control.InstanceId; } }
        public override string Caption { get { return Control.Caption; } set { Control.Caption = value; } }
        public override string Tag { get { return Control.Tag; } set { Control.Tag = value; } }
        public override string OnAction { get { return Control.OnAction; } set { Control.OnAction = value; } }
        /// <summary>
        /// Host index 1 is returned as 0.
        /// </summary>
        public override int Index { get { return Control.Index - 1; } }
        public override int SortedIndex { get { return _SortedIndex; } set { _SortedIndex = value; } }
        public override bool Visible { get { return Control.Visible; } set { Control.Visible = value; } }
        public override bool Enabled { get { return Control.Enabled; } set { Control.Enabled = value; } }
        public override bool BeginGroup { get { return Control.BeginGroup; } set { Control.BeginGroup = value; } }
        public override bool BuiltIn { get { return Control.BuiltIn; } }
        public override ControlType Type { get { return EnumConverter.ToControlType(Control.Type); } }
        /// <summary>
        /// Uses the manager's GetBar, so a parent that already has a registered wrapper gets that
        /// wrapper back.
        /// </summary>
        public override MenuBar Parent { get { return Manager.Menus.GetBar(Control.Parent); } }
    }
}
