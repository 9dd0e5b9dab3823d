/*
 * Event data whose quick fixes are an assignable sequence typed only as object.
 */
namespace DevExpress.SolriNex.SmartTags
{
    using System;
    using System.Collections.Generic;

    public class GetQuickFixesEventArgs : EventArgs
    {
        public IEnumerable<object> QuickFixes { get; set; }
    }
}
