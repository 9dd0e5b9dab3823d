// The core's code-emphasis settings, default syntax colours and word helpers that the user controls (014) call.
using System;
using System.Drawing;

namespace DevExpress.SolriNex {
	using DevExpress.SolriNex.Core;

	/// <summary>How emphasised code stands out: the rest in lower contrast, or the emphasised part highlighted.</summary>
	public enum EmphasisStyle {
		UseContrast,
		Highlight
	}
	/// <summary>The layer of painted text a colour is for.</summary>
	public enum TextLayer {
		Background,
		Foreground
	}
	/// <summary>The settings of code emphasis in previews, stored under Editor\Emphasis.</summary>
	public class CodeEmphasisSettings {
		/// <summary>
		/// Category and page name the options storage that Load opens, and every value is read from
		/// this one section.
		/// </summary>
		const string STR_Category = "Editor";
		const string STR_Page = "Emphasis";
		const string STR_Section = "Emphasis";
		/// <summary>
		/// Made and loaded on the first read of Instance, then handed out again without reading
		/// storage anew; instances built with the constructor keep its defaults until Load is
		/// called on them.
		/// </summary>
		static CodeEmphasisSettings _Instance;
		public static CodeEmphasisSettings Instance {
			get {
				// Load runs straight after construction, so the first caller already gets the
				// stored values rather than the defaults.
				if (_Instance == null) {
					_Instance = new CodeEmphasisSettings();
					_Instance.Load();
				}
				return _Instance;
			}
		}
		/// <summary>
		/// These defaults are what Load passes to the storage reads as fallbacks, so a key missing
		/// from storage leaves the value set here.
		/// </summary>
		public CodeEmphasisSettings() {
			Style = EmphasisStyle.UseContrast;
			LowContrastBlendPercent = 50;
			EvenLowerContrastBlendPercent = 30;
			// Color.Empty stands for no highlight colour chosen; GdiPathPainter, for one, skips a
			// fill or outline whose colour is empty.
			BackgroundHighlightColor = Color.Empty;
			ForegroundHighlightColor = Color.Empty;
		}
		public EmphasisStyle Style { get; set; }
		/// <summary>How much of a colour is kept when it is lowered toward grey (percent).</summary>
		public byte LowContrastBlendPercent { get; set; }
		public byte EvenLowerContrastBlendPercent { get; set; }
		public Color BackgroundHighlightColor { get; set; }
		public Color ForegroundHighlightColor { get; set; }
		/// <summary>
		/// Each read passes the property's current value as its default, so calling Load again
		/// keeps whatever a missing key was last set to.
		/// </summary>
		public void Load() {
			// The using block disposes the storage once the five values are read.
			using (DecoupledStorage storage = SolriNex.Options.GetStorage(STR_Category, STR_Page)) {
				Style = storage.ReadEnum(STR_Section, "Style", Style);
				// The int read is cast to byte unchecked, keeping only its low 8 bits: a stored
				// 300 becomes 44 and a stored 256 becomes 0.
				LowContrastBlendPercent = (byte)storage.ReadInt32(STR_Section, "LowContrastBlendPercent", LowContrastBlendPercent);
				EvenLowerContrastBlendPercent = (byte)storage.ReadInt32(STR_Section, "EvenLowerContrastBlendPercent", EvenLowerContrastBlendPercent);
				BackgroundHighlightColor = storage.ReadColor(STR_Section, "BackgroundHighlightColor", BackgroundHighlightColor);
				ForegroundHighlightColor = storage.ReadColor(STR_Section, "ForegroundHighlightColor", ForegroundHighlightColor);
			}
		}
	}
}

namespace DevExpress.SolriNex.Core {
	/// <summary>The default colours of the syntax categories, used where the host's settings cannot be read.</summary>
	public static class DefaultSyntaxFontAndColorSetting {
		/// <summary>
		/// Each property looks its setting up by category name on every read; nothing is cached
		/// here, so the result is whatever ByName returns at that moment.
		/// </summary>
		public static IFontAndColorSetting Keyword { get { return DefaultFontAndColorSettings.ByName("Keyword"); } }
		public static IFontAndColorSetting Identifier { get { return DefaultFontAndColorSettings.ByName("Identifier"); } }
		public static IFontAndColorSetting PlainText { get { return DefaultFontAndColorSettings.ByName("Plain Text"); } }
		public static IFontAndColorSetting PreprocessorKeyword { get { return DefaultFontAndColorSettings.ByName("Preprocessor Keyword"); } }
		public static IFontAndColorSetting Operator { get { return DefaultFontAndColorSettings.ByName("Operator"); } }
		public static IFontAndColorSetting String { get { return DefaultFontAndColorSettings.ByName("String"); } }
		public static IFontAndColorSetting Number { get { return DefaultFontAndColorSettings.ByName("Number"); } }
		public static IFontAndColorSetting Comment { get { return DefaultFontAndColorSettings.ByName("Comment"); } }
		public static IFontAndColorSetting XMLDocComment { get { return DefaultFontAndColorSettings.ByName("XML Doc Comment"); } }
		/// <summary>
		/// The property name and the looked-up name differ here: XMLTag asks for "XML Doc Tag".
		/// </summary>
		public static IFontAndColorSetting XMLTag { get { return DefaultFontAndColorSettings.ByName("XML Doc Tag"); } }
		public static IFontAndColorSetting HTMLElementName { get { return DefaultFontAndColorSettings.ByName("HTML Element Name"); } }
		public static IFontAndColorSetting HTMLTagDelimiter { get { return DefaultFontAndColorSettings.ByName("HTML Tag Delimiter"); } }
		public static IFontAndColorSetting HTMLAttributeName { get { return DefaultFontAndColorSettings.ByName("HTML Attribute Name"); } }
		public static IFontAndColorSetting HTMLAttributeValue { get { return DefaultFontAndColorSettings.ByName("HTML Attribute Value"); } }
		public static IFontAndColorSetting HTMLString { get { return DefaultFontAndColorSettings.ByName("HTML String"); } }
		public static IFontAndColorSetting HTMLComment { get { return DefaultFontAndColorSettings.ByName("HTML Comment"); } }
		public static IFontAndColorSetting HTMLServerSideScript { get { return DefaultFontAndColorSettings.ByName("HTML Server-Side Script"); } }
		public static IFontAndColorSetting HTMLOperator { get { return DefaultFontAndColorSettings.ByName("HTML Operator"); } }
		public static IFontAndColorSetting HTMLEntity { get { return DefaultFontAndColorSettings.ByName("HTML Entity"); } }
		public static IFontAndColorSetting UserTypes { get { return DefaultFontAndColorSettings.ByName("User Types"); } }
		/// <summary>
		/// The names with parentheses are passed exactly as written, spaces and case included, so
		/// any change to them changes which setting ByName is asked for.
		/// </summary>
		public static IFontAndColorSetting UserTypesDelegates { get { return DefaultFontAndColorSettings.ByName("User Types(Delegates)"); } }
		public static IFontAndColorSetting UserTypesInterfaces { get { return DefaultFontAndColorSettings.ByName("User Types(Interfaces)"); } }
		public static IFontAndColorSetting UserTypesEnums { get { return DefaultFontAndColorSettings.ByName("User Types(Enums)"); } }
		public static IFontAndColorSetting UserTypesValueTypes { get { return DefaultFontAndColorSettings.ByName("User Types(Value types)"); } }
		public static IFontAndColorSetting CSSSelector { get { return DefaultFontAndColorSettings.ByName("CSS Selector"); } }
		public static IFontAndColorSetting CSSPropertyName { get { return DefaultFontAndColorSettings.ByName("CSS Property Name"); } }
		public static IFontAndColorSetting CSSPropertyValue { get { return DefaultFontAndColorSettings.ByName("CSS Property Value"); } }
		public static IFontAndColorSetting CSSStringValue { get { return DefaultFontAndColorSettings.ByName("CSS String Value"); } }
		public static IFontAndColorSetting CSSComment { get { return DefaultFontAndColorSettings.ByName("CSS Comment"); } }
		public static IFontAndColorSetting CSSKeyword { get { return DefaultFontAndColorSettings.ByName("CSS Keyword"); } }
	}
	/// <summary>The low and high words of a message parameter.</summary>
	public static class Logic {
		/// <summary>
		/// Masks the low 16 bits, then the short cast sign-extends them: 0x0001FFFF gives -1 and
		/// 0x00050003 gives 3.
		/// </summary>
		public static int LO(int value) {
			return (short)(value & 0xFFFF);
		}
		/// <summary>
		/// The shift and mask take bits 16 to 31, which the short cast sign-extends: 0x00050003
		/// gives 5, and an int whose top word is 0xFFFE gives -2.
		/// </summary>
		public static int HI(int value) {
			return (short)((value >> 16) & 0xFFFF);
		}
	}
}
