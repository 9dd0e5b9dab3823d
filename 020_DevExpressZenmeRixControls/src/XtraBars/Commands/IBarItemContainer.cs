/*
 * Contract for containers that hand out their bar items as a list.
 */
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands {
    public interface IBarItemContainer {
        List<BarItem> GetBarItems();
    }

}
