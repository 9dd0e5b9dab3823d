/*
 * Docking helper contracts and enums: a layout initializer called before and after content is
 * assigned to LayoutInfo, a target control provider, emulator state, docking mode, and the eight
 * resize zones of a floating window, listed as four corners and then four edges.
 */
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking.Helpers {
    public interface ILayoutInfoInitializer{
        void InitializeBeforeAssignContent(LayoutInfo info);
        void InitializeAfterAssignContent(LayoutInfo info);
    }
    
    public interface IDockTarget {
        Control Target { get; }
    }

    public enum DockEmulatorState { Nothing, Added, Removeed }

    public enum DockMode { Standard, VS2005 }

    public enum FloatResizeZonePosition {
        LeftTop,
        RightTop,
        RightBottom,
        LeftBottom,
        Top,
        Bottom,
        Left,
        Right
    }
}
