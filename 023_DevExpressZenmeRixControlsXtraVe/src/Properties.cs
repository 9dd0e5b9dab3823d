// Lets this part's tests reach its internal editors, providers and states.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Tests")]
