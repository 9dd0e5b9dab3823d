/*
 * Four install states of an extension: disabled, enabled, or pending a switch to either.
 */
namespace DevExpress.SolriNex.Common {
    public enum VsInstalledExtensionState {
        Disabled,
        Enabled,
        PendingDisable,
        PendingEnable
    }

}
