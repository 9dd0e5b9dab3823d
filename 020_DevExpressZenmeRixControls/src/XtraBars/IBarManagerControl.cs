/*
 * Activation contract for bar manager controls, plus a notification that the designer host has
 * loaded.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public interface IBarManagerControl {
        void Activate();
        void Deactivate();
        bool IsActive { get; }
        void DesignerHostLoaded();
    }
}
