/*
 * A category entry that adds nothing to ImageTextItem but its own type.
 */
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.SolriNex.WPFUserControls {
    public class CategoryItem : ImageTextItem {
        public CategoryItem()
            : base() {
        }
    }
}
