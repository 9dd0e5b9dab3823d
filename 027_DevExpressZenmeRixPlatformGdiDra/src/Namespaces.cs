// Namespaces of the platform drawing API that files of this part import but take no type from.
namespace DevExpress.ZenmeRix.Platform.Drawing.Operators { }
