namespace DevExpress.SolriNex.Menus
{
    public partial class MenuButton10
    {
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

        internal MenuButtonClickEventHandler GetClick()
        {
            return _Click;
        }

        /// <summary>
        /// Marks the host's click event as subscribed, when its handlers were put back on the control.
        /// </summary>
        internal void SetClickHooked()
        {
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
