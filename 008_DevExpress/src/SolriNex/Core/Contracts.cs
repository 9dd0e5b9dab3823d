// The core's interfaces that its classes implement and its callers use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Common {
	public interface IService {
		void InitializeService(DevExpress.SolriNex.Core.InitializeCause cause);
		void FinalizeService(DevExpress.SolriNex.Core.FinalizeCause cause);
		void LoaderEngineRegistered();
		string Name { get; }
	}
}

namespace DevExpress.SolriNex.Core {
	public interface IMultiLanguageExtension {
		bool IsLanguageSupported(string languageID);
	}
	public interface IFeatureInfo {
	}
	public interface IFilterable {
	}
	public interface IFilterableDescription {
	}
	public interface IFontAndColorSetting {
		System.Drawing.Color ForegroundColor { get; }
		System.Drawing.Color BackgroundColor { get; }
		bool IsBold { get; }
	}
	/// <summary>A font with its text and background colours.</summary>
	public interface IFontSettingsProvider {
		System.Drawing.Color ForegroundColor { get; }
		System.Drawing.Color BackgroundColor { get; }
		string FontName { get; }
		float FontSize { get; }
		System.Drawing.Font Font { get; }
	}
	public interface IColorSamplePreviewProvider {
	}
	public interface ILinkClient {
	}
	public interface ITagLinkClient {
	}
	public interface ISolutionService {
	}
	public interface ISynchronizationService {
	}
	public interface IMultiDocumentLinkedIdentifierContainter {
	}
	/// <summary>Told where the host's smart tag is drawn now (Empty when none is).</summary>
	public interface IVSSmartTagListener {
		void VSSmartTagPositionChanged(DevExpress.ZenmeRix.Platform.Drawing.Rect rect);
	}
	/// <summary>An item of a smart tag's menu: it may hold sub-items, found by name; the menu selects, runs and previews it.</summary>
	public interface ISmartTagItem {
		string Name { get; }
		string Caption { get; }
		string HintCaption { get; }
		string HintText { get; }
		bool HasSubMenuItems { get; }
		SmartTagItemType ItemType { get; }
		SmartTagProviderBase Provider { get; set; }
		string GetContextString();
		ISmartTagItem[] GetSubMenuItems();
		ISmartTagItem GetSubMenuItem(string name);
		void SelectMenuItem(ISmartTagItem item);
		void Execute();
		void ShowPreview(System.Drawing.Rectangle rectangle);
		void ShowPreview(System.Drawing.Rectangle rectangle, out System.Drawing.Rectangle[] rectangles, out HintSurface legend);
		void HidePreview(System.Drawing.Rectangle rectangle);
	}
	public interface ISmartTagManager {
	}
	public interface ISmartTagManagerProvider {
		ISmartTagManager CreateManager();
	}
}

namespace DevExpress.ZenmeRix.Achievements {
	/// <summary>An achievement (or its tile) that shows how far it has come.</summary>
	public interface IHasProgress {
		double ProgressPercent { get; }
	}
	/// <summary>An item that an ItemsStorer writes to and reads from its XML file.</summary>
	public interface IReadWriteItem {
		void Write(System.Xml.XmlWriter writer);
		bool Read(System.Xml.XmlReader reader);
	}
}

namespace DevExpress.SolriNex.Core.Testing {
	public interface ITestFilter {
	}
	public interface IUnitTestExecuteListener {
	}
}
