// Namespaces that files of this part import but take no type from.
namespace DevExpress.ZenmeRix.Achievements { }
