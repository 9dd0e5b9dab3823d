// Stand-in for System.Workflow.ComponentModel (Mono ships it empty): the toolbox item of an activity type.
using System;
using System.Drawing.Design;

namespace System.Workflow.ComponentModel.Design {
    public class ActivityToolboxItem : ToolboxItem {
        public ActivityToolboxItem(Type type) : base(type) {
        }
    }
}
