/*
 * Base control for authorization UI. Subclasses report a result through OnAuthenticated, which
 * raises Authenticated only for a non-null, valid AuthorizationInfo while a handler is attached.
 */
using System;
using DevExpress.ZenmeRix.Controls.XtraEditors;

namespace DevExpress.SolriNex.Core.Sharing {
    public class AuthorizationControl : XtraUserControl {
        public AuthorizationControl() {
        }
        protected void OnAuthenticated(AuthorizationInfo info) {
            if (info != null && info.IsValid && this.Authenticated != null)
                this.Authenticated(this, new AuthorizationEventArgs(info));
        }
        public event EventHandler<AuthorizationEventArgs> Authenticated;

        public virtual void Activate() {
        }
    }
}
