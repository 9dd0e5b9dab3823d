/*
 * Single read-only flag telling whether default links act as a button group.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands {
    public interface IBarDefaultLinkSettings {
        bool ActAsButtonGroup { get; }
    }

}
