// Stand-in for the attribute that names the toolbox tab of a type.
using System;

namespace DevExpress.Utils {
    [AttributeUsage(AttributeTargets.Class)]
    public class ToolboxTabNameAttribute : Attribute {
        string tabName;
        public ToolboxTabNameAttribute(string tabName) {
            this.tabName = tabName;
        }
        public string TabName { get { return tabName; } }
    }
}
