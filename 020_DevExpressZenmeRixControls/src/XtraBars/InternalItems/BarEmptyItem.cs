/*
 * A static item that the bar manager creates internally. It is assigned its manager on
 * construction and marks itself private.
 */
using DevExpress.ZenmeRix.Controls.Sparkline;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;

namespace DevExpress.ZenmeRix.Controls.XtraBars.InternalItems {
    public class BarEmptyItem : BarStaticItem {
        internal BarEmptyItem(BarManager barManager) { Manager = barManager; }
        /// <summary>
        /// Always true for this item type.
        /// </summary>
        protected internal override bool IsPrivateItem { get { return true; } }
    }
}
