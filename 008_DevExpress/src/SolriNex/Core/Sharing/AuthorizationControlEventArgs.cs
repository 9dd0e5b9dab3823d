/*
 * Event data holding a settable reference to an AuthorizationControl.
 */
using System;

namespace DevExpress.SolriNex.Core.Sharing {
    public class AuthorizationControlEventArgs : EventArgs {
        public AuthorizationControlEventArgs() { }
        public AuthorizationControl Control { get; set; }
    }
}
