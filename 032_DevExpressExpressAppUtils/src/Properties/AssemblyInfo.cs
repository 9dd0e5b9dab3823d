using System.Reflection;
using DevExpress.ExpressApp.Utils;

[assembly: AssemblyFileVersion(Consts.FileVersion)]
