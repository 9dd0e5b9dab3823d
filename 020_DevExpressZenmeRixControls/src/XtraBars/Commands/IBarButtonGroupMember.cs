/*
 * Single-property contract exposing an arbitrary object as the button group tag.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands {
    public interface IBarButtonGroupMember {
        object ButtonGroupTag { get; }
    }

}
