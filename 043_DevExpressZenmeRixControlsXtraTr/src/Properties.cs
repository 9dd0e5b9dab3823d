// Lets this part's tests reach the tree list's internal members.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.ZenmeRix.Controls.XtraTreeList.Tests")]
