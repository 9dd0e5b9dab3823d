/*
 * Holds one settable flag, TextChangedEventIsExtended, which starts false; the class has no other
 * state or behaviour.
 */
namespace DevExpress.SolriNex.VSCore
{
    public class VSExtensionsManager
    {
        public VSExtensionsManager()
        {
        }

        private bool _TextChangedEventIsExtended;
        public bool TextChangedEventIsExtended
        {
            get
            {
                return _TextChangedEventIsExtended;
            }
            set
            {
                _TextChangedEventIsExtended = value;
            }
        }
    }
}
