/*
 * Contract for sub items: add one bar item, or list the current sub items.
 */
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands {
    public interface IBarSubItem {
        void AddBarItem(BarItem barItem);
        List<BarItem> GetSubItems();
    }

}
