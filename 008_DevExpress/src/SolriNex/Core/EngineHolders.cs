// The static holders InterfaceRegistration binds the engines to: each keeps the engine that was registered last.
using DevExpress.ZenmeRix.CodeStyle;
using DevExpress.ZenmeRix.StatusBar;
using DevExpress.ZenmeRix.XPO;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.SolriNex.Core.Replacement;
using DevExpress.SolriNex.Core.Testing;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Each holder below is only a static, settable slot. It starts as null and holds no lock or
	/// check, so any read made before an engine is assigned returns null. An assignment is seen by
	/// every caller in the process (per AppDomain).
	/// </summary>
	public static class CodeStyleServices {
		public static ICodeStyleServices Engine { get; set; }
	}
	/// <summary>The content providers' service: the provider run last, and the code preview window.</summary>
	public class ContentServices {
		/// <summary>
		/// The engine is static, so every ContentServices instance shares it. LastExecutedProvider
		/// is an instance property, so each instance keeps its own value.
		/// </summary>
		public static IContentService Engine { get; set; }
		public ContentProvider LastExecutedProvider { get; set; }
		/// <summary>The content engine's code preview window; null without an engine.</summary>
		public object GetCodePreviewWindowInstance(TextView view, DevExpress.SolriNex.StructuralParser.SourcePoint location, bool moveByHalfLineUp, bool showAtTop) {
			// With no engine assigned this returns null instead of throwing, so callers must
			// handle a null window. Otherwise all four arguments go to the engine unchanged.
			return Engine == null ? null : Engine.GetCodePreviewWindowInstance(view, location, moveByHalfLineUp, showAtTop);
		}
	}
	/// <summary>
	/// Code that reads Engine here gets null until something assigns it; nothing in the holder
	/// guards against that.
	/// </summary>
	public static class DecompilerServices {
		public static IDecompilerEngine Engine { get; set; }
	}
	public static class DialogServices {
		public static IDialogEngine Engine { get; set; }
	}
	public static class FeatureService {
		public static IFeatureService Engine { get; set; }
	}
	public static class HintServices {
		public static IHintingEngine Engine { get; set; }
	}
	public static class IntellassistServices {
		public static IIntellassistEngine Engine { get; set; }
	}
	public static class KeyboardServices {
		public static IShortcutEngine Engine { get; set; }
	}
	/// <summary>
	/// The two engines are independent slots: assigning Engine leaves MultiDocumentEngine as it
	/// was, and the reverse is also true.
	/// </summary>
	public static class LinkedIdentifierServices {
		public static ILinkedIdentifierEngine Engine { get; set; }
		public static IMultiDocumentLinkedIdentifierEngine MultiDocumentEngine { get; set; }
	}
	public static class MarkerServices {
		public static IMarkerEngine Engine { get; set; }
	}
	public static class ProfilingServices {
		public static IProfilingEngine Engine { get; set; }
	}
	public static class ProgressService {
		public static IProgressService Engine { get; set; }
	}
	public static class RegExServices {
		public static IRegExEngine Engine { get; set; }
	}
	public static class TemplateServices {
		public static ITemplateEngine Engine { get; set; }
	}
	public static class TextExpansionServices {
		public static ITextExpansionEngine Engine { get; set; }
	}
	public static class TextFieldServices {
		public static ITextFieldEngine Engine { get; set; }
	}
}
