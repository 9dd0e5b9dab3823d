// Namespaces that files of this part import but take no type from.
namespace DevExpress.ZenmeRix.Platform.Resources { }
namespace DevExpress.ZenmeRix.Platform.Wpf.Resources { }
namespace DevExpress.XtraCharts.Native { }
