namespace DevExpress.SolriNex.Menus
{
    public partial class MenuComboBox90
    {
        /// <summary>
        /// The host's change event is subscribed once, when the first handler comes.
        /// </summary>
        private void HookChangeIfNeeded()
        {
            if (_ChangeHooked || _Change == null)
                return;
            ComboBox.Change += ehChange;
            _ChangeHooked = true;
        }

        /// <summary>
        /// Unsubscribed when no handler is left.
        /// </summary>
        private void UnhookChangeIfNeeded()
        {
            if (!_ChangeHooked || _Change != null)
                return;
            ComboBox.Change -= ehChange;
            _ChangeHooked = false;
        }
    }
}
