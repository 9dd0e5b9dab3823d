// Lets this part's tests reach its internal criteria processor and legend label.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.ZenmeRix.Controls.XtraPivotGrid.Tests")]
