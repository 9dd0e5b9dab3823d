/*
 * Callbacks an owner supplies so a subclassed MDI client can hand over non-client sizing and
 * drawing, painting, background erasing, child switching, context menus and handle creation and
 * destruction. CalculateNC receives a bounds rectangle and returns the adjusted one.
 */
using System.Drawing;
using System.Windows.Forms;

using DevExpress.ZenmeRix.Controls.Utils.Drawing;

namespace DevExpress.ZenmeRix.Controls.Utils.Mdi {
    using DevExpress.ZenmeRix.Controls.XtraTabbedMdi;

    public interface IMdiClientSubclasserOwner {
        void OnSetNextMdiChild(SetNextMdiChildEventArgs e);
        void OnContextMenu();
        bool AllowMdiLayout { get; }
        bool AllowMdiSystemMenu { get; }
        Rectangle CalculateNC(Rectangle bounds);
        void InvalidateNC();
        void DrawNC(DXPaintEventArgs e);
        void Paint(Graphics g);
        void EraseBackground(Graphics g);
        void HandleCreated();
        void HandleDestroyed();
    }
}
