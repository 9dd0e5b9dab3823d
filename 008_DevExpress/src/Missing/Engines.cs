// The engine interfaces that InterfaceRegistration binds to their service holders.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	public interface IAchievementEngine {
	}
	public interface ICodeIssuesProcessEngine {
	}
	public interface ICodeSmellEngine {
	}
	public interface IColorSchemesEngine {
	}
	public interface IContentService {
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
	public interface ISmartTagEngine {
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
	public interface IConfirmChangesEngine {
	}
}

namespace DevExpress.ZenmeRix.StatusBar {
	public interface IStatusBarEngine {
	}
	public interface IStatusBarSector {
	}
}

namespace DevExpress.SolriNex.Core.Testing {
	public interface IUnitTestServiceEngine {
	}
}

namespace DevExpress.ZenmeRix.XPO {
	public interface IXPOServices {
	}
}

namespace DevExpress.SolriNex.Common {
	public interface ICodePreviewWindow {
	}
}
