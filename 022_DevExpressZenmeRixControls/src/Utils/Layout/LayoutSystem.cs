using DevExpress.ZenmeRix.Controls.Utils.DataAccess;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.Data.Extensions;
using DevExpress.ZenmeRix.Controls.Data.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.ZenmeRix.Controls.Utils.Layout;
using DevExpress.ZenmeRix.Controls.Data.Filtering;

namespace DevExpress.ZenmeRix.Controls.Utils.Layout {
}
