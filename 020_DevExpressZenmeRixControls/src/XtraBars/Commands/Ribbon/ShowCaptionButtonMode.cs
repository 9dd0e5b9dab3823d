/*
 * Three-way choice for the caption button: show it, hide it, or decide automatically.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands.Ribbon {
    using RibbonPageGroup = DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.RibbonPageGroup;

    public enum ShowCaptionButtonMode {
        Show,
        Hide,
        Auto
    }

}
