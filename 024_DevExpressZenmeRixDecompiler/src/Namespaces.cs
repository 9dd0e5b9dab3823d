// Namespaces of the add-in's framework that files of this part import but take no type from.
namespace DevExpress.ZenmeRix.Controls.Utilities { }
namespace DevExpress.ZenmeRix.Controls.XtraEditors { }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Controls { }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Forms { }
namespace DevExpress.SolriNex.Ext { }
namespace DevExpress.ZenmeRix.MetaData.Common { }
namespace DevExpress.SolriNex.StructuralParser.Parsers { }
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.ControlFlow { }
namespace DevExpress.SolriNex.StructuralParser.StructuralParserToolbox { }
