/*
 * Sealed event data carrying the AuthorizationInfo passed to the constructor, read-only afterward.
 */
using System;

namespace DevExpress.SolriNex.Core.Sharing {
    public sealed class AuthorizationEventArgs : EventArgs {
        public AuthorizationEventArgs(AuthorizationInfo info) {
            this.Info = info;
        }
        public AuthorizationInfo Info { get; private set; }
    }
}
