namespace DevExpress.SolriNex.WPFUserControls.ColorProcessing {
	/// <summary>
	/// What a ColorValueUserControl edits.
	/// </summary>
	public enum ColorValueChangeType {
		ChangeHue,
		ChangeIntensity
	}
	/// <summary>
	/// When a spin step reaches Hue or Intensity: once the button is released (the default), or
	/// at each step.
	/// </summary>
	public enum ValueChangeMode {
		OnRelease,
		Immediately
	}
}
