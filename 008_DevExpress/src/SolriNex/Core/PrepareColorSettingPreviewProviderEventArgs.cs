/*
 * Carries a color setting, fixed at construction, to event handlers that may assign a preview
 * Provider for it.
 */
namespace DevExpress.SolriNex.Core {
    using System;
    public class PrepareColorSettingPreviewProviderEventArgs : EventArgs {
        private ColorSetting _Setting;
        public PrepareColorSettingPreviewProviderEventArgs(ColorSetting setting) {
            _Setting = setting;
        }
        public IColorSamplePreviewProvider Provider { get; set; }
        public ColorSetting Setting { get { return _Setting; } }
    }
}
