/*
 * A link type for BarEmptyItem. It adds nothing, and its public constructor hands the collection,
 * item and linked object straight to BarStaticItemLink.
 */
using DevExpress.ZenmeRix.Controls.Sparkline;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;

namespace DevExpress.ZenmeRix.Controls.XtraBars.InternalItems {
    public class BarEmptyItemLink : BarStaticItemLink {
        public BarEmptyItemLink(BarItemLinkReadOnlyCollection ALinks, BarItem AItem, object linkedObject) : base(ALinks, AItem, linkedObject) { }
    }
}
