/*
 * Holds four boolean switches for editor painting and moves them to and from a DecoupledStorage
 * section named PaintingCompatibility. Values live only in the private fields until LoadSettings
 * reads them or SaveSettings writes them; ResetToDefaults restores the constants without touching
 * storage. Paint, background and foreground default to on, the language-element switch to off.
 */
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	public class PaintingEventsSettings {
		/// <summary>
		/// These defaults are used when a stored key is missing on load and by ResetToDefaults.
		/// </summary>
		private const bool DEFAULT_EnableEditorPaint = true;
		private const bool DEFAULT_EnableEditorPaintBackground = true;
		private const bool DEFAULT_EnableEditorPaintForeground = true;
		private const bool DEFAULT_EnableEditorPaintLanguageElement = false;

		/// <summary>
		/// Section name shared by every key below; each key string equals its property name.
		/// </summary>
		private const string STR_PaintingCompatibility = "PaintingCompatibility";
		private const string STR_EnableEditorPaint = "EnableEditorPaint";
		private const string STR_EnableEditorPaintBackground = "EnableEditorPaintBackground";
		private const string STR_EnableEditorPaintForeground = "EnableEditorPaintForeground";
		private const string STR_EnableEditorPaintLanguageElement = "EnableEditorPaintLanguageElement";

		private bool _EnableEditorPaint;
		private bool _EnableEditorPaintBackground;
		private bool _EnableEditorPaintForeground;
		private bool _EnableEditorPaintLanguageElement;

		public void LoadSettings() {
			// Opens the GDI Compatibility storage for editor painting; the overload below disposes
			// it.
			DecoupledStorage storage = new DecoupledStorage(@"Editor\\Painting", "GDI Compatibility");
			LoadSettings(storage);
		}
		public void LoadSettings(DecoupledStorage storage) {
			// A null storage leaves the current field values unchanged.
			if (storage == null)
				return;
			// The using block disposes the caller's storage after reading, so that storage object
			// cannot be reused after this call.
			using (storage) {
				_EnableEditorPaint = storage.ReadBoolean(STR_PaintingCompatibility, STR_EnableEditorPaint, DEFAULT_EnableEditorPaint);
				_EnableEditorPaintBackground = storage.ReadBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintBackground, DEFAULT_EnableEditorPaintBackground);
				_EnableEditorPaintForeground = storage.ReadBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintForeground, DEFAULT_EnableEditorPaintForeground);
				_EnableEditorPaintLanguageElement = storage.ReadBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintLanguageElement, DEFAULT_EnableEditorPaintLanguageElement);
			}
		}
		public void SaveSettings(DecoupledStorage storage) {
			if (storage == null)
				return;
			// Storage is disposed here too, so pass a fresh instance for each save.
			using (storage) {
				storage.WriteBoolean(STR_PaintingCompatibility, STR_EnableEditorPaint, this._EnableEditorPaint);
				storage.WriteBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintBackground, this._EnableEditorPaintBackground);
				storage.WriteBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintForeground, this._EnableEditorPaintForeground);
				storage.WriteBoolean(STR_PaintingCompatibility, STR_EnableEditorPaintLanguageElement, this._EnableEditorPaintLanguageElement);
			}
		}
		/// <summary>
		/// Only resets memory; call SaveSettings afterwards to persist the defaults.
		/// </summary>
		public void ResetToDefaults() {
			this._EnableEditorPaint = DEFAULT_EnableEditorPaint;
			this._EnableEditorPaintBackground = DEFAULT_EnableEditorPaintBackground;
			this._EnableEditorPaintForeground = DEFAULT_EnableEditorPaintForeground;
			this._EnableEditorPaintLanguageElement = DEFAULT_EnableEditorPaintLanguageElement;
		}

		public bool EnableEditorPaint { get { return this._EnableEditorPaint; } set { this._EnableEditorPaint = value; } }
		public bool EnableEditorPaintBackground { get { return this._EnableEditorPaintBackground; } set { this._EnableEditorPaintBackground = value; } }
		public bool EnableEditorPaintForeground { get { return this._EnableEditorPaintForeground; } set { this._EnableEditorPaintForeground = value; } }
		public bool EnableEditorPaintLanguageElement { get { return this._EnableEditorPaintLanguageElement; } set { this._EnableEditorPaintLanguageElement = value; } }
	}
}
