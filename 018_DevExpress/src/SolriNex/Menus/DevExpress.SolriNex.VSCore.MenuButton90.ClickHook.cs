namespace DevExpress.SolriNex.Menus
{
    public partial class MenuButton90
    {
        /// <summary>
        /// The host's move makes a new control, which has no handler: the click is hooked on it again.
        /// </summary>
        public override void MoveTo(MenuBar bar, int index)
        {
            Microsoft.VisualStudio.CommandBars.CommandBarControl old = Control;
            base.MoveTo(bar, index);
            HookMovedClick(old);
        }

        public override void MoveToEnd()
        {
            Microsoft.VisualStudio.CommandBars.CommandBarControl old = Control;
            base.MoveToEnd();
            HookMovedClick(old);
        }

        private void HookMovedClick(Microsoft.VisualStudio.CommandBars.CommandBarControl old)
        {
            if (_ClickHooked && Control != old)
                Button.Click += ehClick;
        }

        /// <summary>
        /// The host's click event is subscribed once, when the first handler comes.
        /// </summary>
        private void HookClickIfNeeded()
        {
            if (_ClickHooked || _Click == null)
                return;
            Button.Click += ehClick;
            _ClickHooked = true;
        }

        /// <summary>
        /// Unsubscribed when no handler is left.
        /// </summary>
        private void UnhookClickIfNeeded()
        {
            if (!_ClickHooked || _Click != null)
                return;
            Button.Click -= ehClick;
            _ClickHooked = false;
        }
    }
}
