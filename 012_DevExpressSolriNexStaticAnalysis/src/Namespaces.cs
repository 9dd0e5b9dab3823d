// Namespaces the part's files import without taking a type from them.
namespace DevExpress.SolriNex.StaticAnalysisTools.Common { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.StaticAnalysisTools.Service { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.UserControls.Controls.NodeNavigator { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.UserControls.Controls.SourceEditor { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.UserControls.Controls.SourceEditor.Snippets { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.UserControls.Controls.SourceEditor.EditorActions { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.Core.Options { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.Core.Options.AppDuplicateCodeOptions { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.StructuralParser.Layout { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.StructuralParser.EditorAdapters { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.FindReferences { class NamespacePlaceholder { } }
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.CodeConsolidation { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraGrid.View.Popup.QueryPopup { class NamespacePlaceholder { } }
namespace DevExpress.XtraEditors { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Services { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Options { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Logging { class NamespacePlaceholder { } }
