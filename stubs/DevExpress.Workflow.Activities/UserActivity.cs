// Stand-in for the workflow activities assembly that defines UserActivity: the activities its toolbox package lists.
using System.Activities;
using System.ComponentModel;
using DevExpress.Utils;

namespace DevExpress.Workflow.Activities {
    [ToolboxItem(true), ToolboxTabName("Workflow")]
    public class UserActivity : Activity {
    }
    [ToolboxItem(true), ToolboxTabName("Workflow")]
    public class UserActivity<TResult> : Activity {
    }
}
