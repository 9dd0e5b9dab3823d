// The core's contracts of the editor's text markers (code-issue squiggles, dead and duplicate code) that the
// library's marker layer (010) implements, their colours, and the text-classification service the markers report to.
using System;
using System.Drawing;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.Core {
	public enum TextMarkerType {
		OnTheFlyError,
		OnTheFlyWarning,
		OnTheFlyHint,
		CodeSmellLight,
		CodeSmellModerate,
		CodeSmellSevere,
		DeadCode,
		DuplicateCode
	}
	/// <summary>A marker over a range of a document in the editor.</summary>
	public interface ITextMarker {
		void Show();
		void Hide();
		void Release();
		void UnregisterMarkerType();
		string GetDisplayName();
		SourceRange Range { get; set; }
		string TooltipText { get; set; }
		bool PreventToolTipShowing { get; set; }
		bool IsReleased { get; }
		object MarkerObject { get; }
		TextMarkerType TextMarkerType { get; }
		event EventHandler Released;
		event EventHandler Invalidated;
		event EventHandler SpanReloaded;
		event EventHandler BeforeBufferClose;
	}
	/// <summary>The editor layer that classifies marked text (the host's newer editors): what it does with markers.</summary>
	public interface ITextClassificationEngine {
		void UpdateMarkerClassification(ITextMarker marker);
		void RemoveMarkerTypeFromVS(IVsTextLines buffer, int markerType);
	}
	/// <summary>Hands markers on to the classification engine the editor layer registers, if any.</summary>
	public class TextClassificationServices {
		public ITextClassificationEngine Engine { get; set; }
		public void UpdateMarkerClassification(ITextMarker marker) {
			if (Engine != null)
				Engine.UpdateMarkerClassification(marker);
		}
	}
}

namespace DevExpress.SolriNex.TextMarkers {
	/// <summary>The true colours of the code-issue markers' lines (the palette colours stand when one is empty).</summary>
	public static class CRTextMarkerColors {
		public static Color OnTheFlyErrorIssueColor { get; set; } = Color.Red;
		public static Color OnTheFlyWarningIssueColor { get; set; } = Color.FromArgb(0x00, 0x80, 0xFF);
		public static Color OnTheFlyHintIssueColor { get; set; } = Color.FromArgb(0x00, 0xA0, 0xA0);
		public static Color LightCodeSmellIssueColor { get; set; } = Color.FromArgb(0x80, 0xC0, 0x80);
		public static Color ModerateCodeSmellIssueColor { get; set; } = Color.FromArgb(0x40, 0xA0, 0x40);
		public static Color SevereCodeSmellIssueColor { get; set; } = Color.FromArgb(0x00, 0x64, 0x00);
		public static Color DuplicateCodeIssueColor { get; set; } = Color.Purple;
	}
}
