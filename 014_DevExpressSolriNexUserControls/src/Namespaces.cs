// Namespaces the part's files import without taking a type from them.
namespace DevExpress.ZenmeRix.Drawing { class NamespacePlaceholder { } }
