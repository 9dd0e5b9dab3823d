// Framework namespaces that the files import and whose types they do not use (or not yet).
// The host versions are the element tree's (one type for the core and the tree).
global using VisualStudioVersion = DevExpress.SolriNex.StructuralParser.VisualStudioVersion;
namespace DevExpress.SolriNex.Core.Events { }
namespace DevExpress.SolriNex.Core.Res { }
namespace DevExpress.SolriNex.Core.Native { }
namespace DevExpress.SolriNex.Common.EventsArgs { }
namespace DevExpress.SolriNex.Common.Internal { }
namespace DevExpress.SolriNex.Interop { }
namespace DevExpress.SolriNex.PlugInCore { }
namespace DevExpress.SolriNex.VSPackage { }
namespace DevExpress.SolriNex.VisionCore { }
namespace DevExpress.ZenmeRix.Parser { }
namespace DevExpress.ZenmeRix.Platform { }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Drawing { }
namespace DevExpress.Utils { }
namespace DevExpress.SolriNex.Interop.Extensibility { }
namespace DevExpress.ZenmeRix.Adornments { }
namespace DevExpress.ZenmeRix.Parser.CachedDOM.Imported { }
namespace DevExpress.SolriNex.StructuralParser.C { }
