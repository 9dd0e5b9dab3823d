// The engine interfaces that InterfaceRegistration binds to their service holders.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// There are two ways to list achievements: with a Predicate that each returned achievement is
	/// meant to satisfy, or with no filter. IsEnabled is a separate flag the engine reports.
	/// </summary>
	public interface IAchievementEngine {
		DevExpress.ZenmeRix.Achievements.Achievement[] GetAchievements(Predicate<DevExpress.ZenmeRix.Achievements.Achievement> check);
		DevExpress.ZenmeRix.Achievements.Achievement[] GetAchievements();
		bool IsEnabled { get; }
	}
	/// <summary>
	/// Interfaces with no members, like this one, declare no calls. A holder typed by such an
	/// interface only carries the object, and a caller must cast it to reach anything.
	/// </summary>
	public interface ICodeIssuesProcessEngine {
	}
	public interface ICodeSmellEngine {
	}
	public interface IColorSchemesEngine {
	}
	/// <summary>
	/// ContentServices.GetCodePreviewWindowInstance forwards its four arguments here unchanged. The
	/// result is typed as object, so callers cast it to the window type they expect.
	/// </summary>
	public interface IContentService {
		/// <summary>A code preview window at the point of the view (half a line up when asked).</summary>
		object GetCodePreviewWindowInstance(TextView view, DevExpress.SolriNex.StructuralParser.SourcePoint location, bool moveByHalfLineUp, bool showAtTop);
	}
	public interface ICriteriaEngine {
	}
	public interface IDecompilerEngine {
	}
	public interface IDialogEngine {
	}
	public interface IFeatureService {
	}
	public interface IHintingEngine {
	}
	public interface IIncrementalParserEngine {
	}
	public interface IIntellassistEngine {
	}
	public interface ILinkedIdentifierEngine {
	}
	public interface IMarkerEngine {
	}
	public interface IMultiDocumentLinkedIdentifierEngine {
	}
	public interface IProfilingEngine {
	}
	public interface IProgressService {
	}
	public interface IRefactoringEngine {
	}
	public interface IRegExEngine {
	}
	public interface IShortcutEngine {
	}
	/// <summary>
	/// The engine runs two surfaces, a smart tag and a popup menu, and reports their visibility
	/// through IsSmartTagVisible and IsPopupMenuVisible. Both ShowSmartTag and ShowPopupMenu take
	/// the providers to offer. GetPopupMenuPoint and GetBigHintLocation give screen points that a
	/// caller can pass back as the location of ShowPopupMenu.
	/// </summary>
	public interface ISmartTagEngine {
		void ShowSmartTag(SmartTagProviderBase[] providers);
		void HideSmartTag();
		System.Drawing.Point GetPopupMenuPoint();
		System.Drawing.Point GetBigHintLocation();
		void ShowPopupMenu(System.Drawing.Point location, SmartTagProviderBase[] providers, bool handleKeys, bool showNotification);
		void HidePopupMenu();
		void ClosePopupMenu();
		DevExpress.ZenmeRix.Controls.XtraBars.PopupMenu GetContentProvidersPopupMenu();
		bool IsSmartTagVisible { get; }
		bool IsPopupMenuVisible { get; }
	}
	public interface ITemplateEngine {
	}
	public interface ITestRunnerEngine {
	}
	public interface ITextExpansionEngine {
	}
	public interface ITextFieldEngine {
	}
}

namespace DevExpress.SolriNex.Core.Replacement {
	/// <summary>
	/// A mode is set per feature name with SetMode, or for all features with SetDefaultMode. Each
	/// change is addressed by a file path plus a source range, and EnableChange, DisableChange,
	/// GetChanges, HasChanges, GetState and ShowPreview all take that same pair. CloseUI passes
	/// whether the pending changes are committed.
	/// </summary>
	public interface IConfirmChangesEngine {
		void SetMode(string featureName, ConfirmChangesMode mode);
		void SetDefaultMode(ConfirmChangesMode mode);
		void MakeReplacements(IFeatureInfo feature, ReplacementsInfo replacements);
		/// <summary>
		/// This overload is the same call as the one above, plus a description for the undo entry.
		/// </summary>
		void MakeReplacements(IFeatureInfo feature, ReplacementsInfo replacements, string undoDescription);
		IMultiDocumentLinkedIdentifierContainter LinkRanges(IFeatureInfo feature, DevExpress.SolriNex.StructuralParser.FileSourceRangeCollection ranges, LinkType linkType, LinkSelection activeLinkSelection);
		void EnableChange(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		void DisableChange(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		FileChangeCollection GetChanges(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		bool HasChanges(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		ReplacementState GetState(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		void ShowPreview(string filePath, DevExpress.SolriNex.StructuralParser.SourceRange range);
		void ShowPreview(string filePath, DevExpress.SolriNex.StructuralParser.SourceRangeCollection ranges);
		void HidePreview();
		bool PreviewIsActive { get; }
		bool UIIsActive { get; }
		void CloseUI(bool commitChanges);
		ConfirmChangesMode CurrentMode { get; }
		string CurrentFeature { get; }
	}
}

namespace DevExpress.ZenmeRix.StatusBar {
	/// <summary>
	/// Sectors are looked up by name. RemoveSector accepts either the name or the sector object.
	/// FindSectorOrCreate is the lookup that also creates a sector when the name is absent.
	/// </summary>
	public interface IStatusBarEngine {
		IStatusBarSector AddSector(string name);
		IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent);
		IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent, bool useHintSettings);
		void RemoveSector(string name);
		void RemoveSector(IStatusBarSector sector);
		IStatusBarSector FindSector(string name);
		IStatusBarSector FindSectorOrCreate(string name);
	}
	public interface IStatusBarSector {
		string Name { get; }
	}
}

namespace DevExpress.SolriNex.Core.Testing {
	public interface IUnitTestServiceEngine {
	}
}

namespace DevExpress.ZenmeRix.XPO {
	/// <summary>
	/// Answers a question about one parsed type declaration.
	/// </summary>
	public interface IXPOServices {
		bool IsPersistent(DevExpress.SolriNex.StructuralParser.TypeDeclaration type);
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>A floating window that shows code a change will insert, beside the place it goes.</summary>
	public interface ICodePreviewWindow {
		/// <summary>
		/// Code is handed to the window as a string. Showing, hiding and moving the window are
		/// separate calls.
		/// </summary>
		void AddCode(string code);
		void ShowPreview();
		void HidePreview();
		/// <summary>Moves the window off the ranges whose marks it would cover.</summary>
		void CorrectLocation(IEnumerable<DevExpress.SolriNex.StructuralParser.SourceRange> ranges);
	}
}
