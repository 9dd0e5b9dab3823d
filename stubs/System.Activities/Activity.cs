// Stand-in for System.Activities (Windows Workflow 4), which Mono lacks: the base type of an activity.
namespace System.Activities {
    public abstract class Activity {
        protected Activity() {
        }
    }
}
