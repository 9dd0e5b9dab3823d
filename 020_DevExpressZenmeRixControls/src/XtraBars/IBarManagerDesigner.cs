/*
 * Two read-only flags reported by a bar manager designer.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public interface IBarManagerDesigner {
        bool AllowDesignTimeEnhancements { get;}
        bool DebuggingState { get; }
    }
}
