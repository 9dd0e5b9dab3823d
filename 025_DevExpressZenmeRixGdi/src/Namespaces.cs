// Namespaces that the files import and whose types they do not use.
namespace DevExpress.ZenmeRix.Core.Services { }
namespace DevExpress.SolriNex.PlugInCore { }
namespace DevExpress.ZenmeRix.Win32.TextEditor { }
namespace DevExpress.SolriNex.Diagnostics.General { }
