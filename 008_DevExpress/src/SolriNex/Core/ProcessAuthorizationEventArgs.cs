/*
 * Event data that carries one AuthorizationInfo, set only by the constructor because the setter is
 * private.
 */
using System;
namespace DevExpress.SolriNex.Core
{
    public class ProcessAuthorizationEventArgs : EventArgs
    {
        public ProcessAuthorizationEventArgs(DevExpress.SolriNex.Core.Sharing.AuthorizationInfo info)
        {
            this.Info = info;
        }

        public DevExpress.SolriNex.Core.Sharing.AuthorizationInfo Info { get; private set; }
    }
}
