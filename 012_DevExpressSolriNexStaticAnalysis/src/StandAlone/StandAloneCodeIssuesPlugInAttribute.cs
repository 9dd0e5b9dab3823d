/*
 * Marks a class, once and not through inheritance, as a stand-alone code-issue plug-in.
 */
using System;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false, Inherited = false)]
    public class StandAloneCodeIssuesPlugInAttribute : Attribute {
    }
}
