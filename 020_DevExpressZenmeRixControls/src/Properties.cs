// Lets this part's tests reach its internal galleries, tooltip managers and sub-menu view infos.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.ZenmeRix.Controls.Tests")]
