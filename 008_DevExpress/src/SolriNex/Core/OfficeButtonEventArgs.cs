/*
 * Event data wrapping one OfficeButton, marked obsolete and hidden from editor completion with a
 * pointer to the Menus namespace.
 */
using System;
namespace DevExpress.SolriNex.Core
{
    [Obsolete("Use DevExpress.SolriNex.Menus"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
    public class OfficeButtonEventArgs:EventArgs
    {
        private OfficeButton _Button;

        /// <summary>
        /// Private, so outside code has to go through the constructor that takes a button.
        /// </summary>
        private OfficeButtonEventArgs()
            : base()
        {
        }
        public OfficeButtonEventArgs(OfficeButton aButton)
            : base()
        {
            _Button = aButton;
        }
        public OfficeButton Button
        {
            get
            {
                return _Button;
            }
        }
    }
}
