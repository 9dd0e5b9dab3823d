/*
 * Animation direction flags and menu close kinds. Horz and Vert are aliases carrying the same
 * values as HorzInc and VertInc.
 */
using System;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Controls {
    [Flags]
    public enum AnimationDirection {
        None = 0,
        HorzInc = 1,
        VertInc = 2,
        Horz = 1,
        Vert = 2
    }

    public enum BarMenuCloseType {
        None,
        All,
        Standard,
        AllExceptMinimized,
        AllExceptMiniToolbars,
        AllExceptMiniToolbarsAndDXToolbars
    }
}
