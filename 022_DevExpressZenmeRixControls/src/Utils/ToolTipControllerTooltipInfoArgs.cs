using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Design;

namespace DevExpress.ZenmeRix.Controls.Utils {
}
