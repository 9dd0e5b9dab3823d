/*
 * Declares delegate signatures shared across the core. They cover build, document, file, project
 * and solution-item notifications, tree-list sizing and drawing, IDE and debugger modes,
 * accessibility and language checks. No behavior lives here: each delegate only fixes the shape
 * that raisers and subscribers must agree on. Several pass results back through ref or out
 * parameters or a return value instead of event args. With several subscribers, a return value
 * comes only from the last one, while a ref value flows from each handler to the next.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using Microsoft.VisualStudio.OLE.Interop;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Drawing;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Win32.Interfaces;
using EnvDTE;
using EnvDTE80;
using OleConstants=Microsoft.VisualStudio.OLE.Interop.Constants;
using stdole;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.Data;
using DevExpress.SolriNex.VSCore;
using Microsoft.VisualStudio.Shell.Interop;
using VSLangProj;
using VSLangProj80;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.SolriNex.Core
{
    #region File Menu and Solution Task List notifications
    public delegate void BuildEventHandler(vsBuildScope scope, vsBuildAction action);
	/// <summary>
	/// The begin and done handlers share their four string parameters, so a done call can be
	/// matched to its begin; only the done handler adds the succeeded flag.
	/// </summary>
	public delegate void BuildProjectBeginHandler(string project, string projectConfiguration, string platform, string solutionConfiguration);
	public delegate void BuildProjectDoneHandler(string project, string projectConfiguration, string platform, string solutionConfiguration, bool succeeded);
	public delegate void DefaultHandler();
    public delegate void DesignerHandler(Window window, IDesignerHost designerHost);
	public delegate void DisableFeatureHandler(object sender, DisableFeatureEventArgs ea);
	public delegate void DocumentEventHandler(DocumentEventArgs ea);
	public delegate void DocumentExtensionChangedHandler(DocumentExtensionChangedEventArgs ea);
	public delegate void DocumentHandler(EnvDTE.Document document);
	public delegate void DocumentLanguageChangedHandler(DocumentLanguageChangedEventArgs ea);
	public delegate void DocumentOpeningHandler(string documentPath, bool readOnly); 
    public delegate void DocumentOpeningEventHandler(DocumentOpeningEventArgs ea);
	public delegate void DocumentRenamedEventHandler(DocumentRenamedEventArgs ea);
	public delegate void FileChangedHandler(string filePath);
	public delegate void ProjectItemsChangedEventHandler(ProjectItemsChangedEventArgs ea);
	public delegate void ProjectItemsRenamedEventHandler(ProjectItemsRenamedEventArgs ea);
	#endregion
	public delegate void SolutionItemsChangedEventHandler(SolutionItemsChangedEventArgs ea);
	public delegate void SolutionItemsRenamedEventHandler(SolutionItemsRenamedEventArgs ea);

	#region MRU Formatted Item Delegates
	/// <summary>
	/// Receives both the name and its full path, so a handler can base the returned string on
	/// either.
	/// </summary>
	public delegate string ContextNameDecorator(string name, string path);
	#endregion
	public delegate void CalcIconSizeEventHandler(
		object sender, CalcIconSizeEventArgs ea); 
	public delegate void CalcRowSizeEventHandler(
		object sender, CalcRowSizeEventArgs ea);
	public delegate void DrawIconEventHandler(
		object sender, DrawIconEventArgs ea);
	public delegate void DrawRowEventHandler(
		object sender, DrawRowEventArgs ea);

    #region Additional Non-Core Items
    public delegate void DTEModeChangedHandler(vsIDEMode lastMode);
    #endregion

	/// <summary>
	/// Both async test delegates take no arguments and return nothing, so any state a test needs
	/// must be held by the delegate's target object or captured by a lambda.
	/// </summary>
	public delegate void AsyncTestAction();
	public delegate void AsyncTestCompleteCallback();
	/// <summary>
	/// Returns bool with no arguments, so a handler must decide from state it already holds.
	/// </summary>
	public delegate bool AsyncAvailabilityCheckAbortedHandler();

	/// <summary>
	/// Receives the element with both the full and the short type name and returns a string,
	/// leaving the handler to choose which form to build on.
	/// </summary>
	public delegate string AddTypeSuffixEventHandler(LanguageElement element, string fullTypeName, string typeName);

	/// <summary>
	/// EditorBrowsable Never hides this delegate from IntelliSense only; it stays public and
	/// callable.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public delegate void AccessibleChildEventHandler(IAccessible parent, IAccessible child);
	[EditorBrowsable(EditorBrowsableState.Never)]
	public delegate void AccessibleEventHandler(IAccessible @object);
	public delegate void AchievementChangedEventHandler(AchievementChangedEventArgs ea);
	public delegate void AfterFeatureAdviseEventHandler();
	public delegate void BeforeFeatureAdviseEventHandler();
	public delegate void AfterIssueCacheDeserializedEventHandler(object sender, AfterIssueCacheDeserializedEventArgs ea);
	/// <summary>
	/// Because value is an out parameter, every handler must assign it before returning, whatever
	/// AliasReplaceOption is passed in.
	/// </summary>
	public delegate void AliasReplaceEventHandler(string name, AliasReplaceOption option, out string value);
	public delegate bool CanShowInContextMenuEventHandler(object sender, EventArgs ea);
	public delegate void ChangeElementSectionVisibilityEventHandler(AccessSpecifiedElement element, MemberVisibility newVisibility);
	/// <summary>
	/// In this and the other check delegates taking a ref bool, a handler reads the value set by
	/// the raiser or an earlier handler and may overwrite it, so the last one to write decides.
	/// </summary>
	public delegate void CheckBuiltInTypeEventHandler(string typeName, ref bool result);
	public delegate void CheckCodeIssuesEventHandler(object sender, CheckCodeIssuesEventArgs ea);
	public delegate void CheckExtensionMethodEventHandler(IMethodElement method, ref bool isExtension);
	public delegate void CheckIsExtensionMethodEventHandler(object sender, CheckIsExtensionMethodEventArgs args);
	public delegate void CheckKeywordElementEventHandler(IElement element, ref bool result);
	public delegate void CheckKeywordEventHandler(string keyword, ref bool result);
	public delegate void CheckNativeTypeEventHandler(TypeDeclaration type, ref bool isNative);
	public delegate void CheckNumberEventHandler(string number, ref bool result);
	public delegate void CheckProjectEventHandler(EnvDTE.Project project, ref bool isSupported);
	public delegate void CheckSearchAvailabilityEventHandler(object sender, CheckSearchAvailabilityEventArgs ea);
	/// <summary>
	/// Unlike the synchronous check below, this one receives AsyncAvailabilityEventArgs rather than
	/// plain EventArgs.
	/// </summary>
	public delegate bool CheckSmartTagAvailabilityAsyncEventHandler(object sender, AsyncAvailabilityEventArgs ea);
	public delegate bool CheckSmartTagAvailabilityEventHandler(object sender, EventArgs ea);
	public delegate void SolriNexStateChangedEventHandler(SolriNexStateChangedEventArgs ea);
	public delegate void CommandExecuteEventHandler(ExecuteEventArgs ea);
	public delegate void CreateTileEventHandler(CreateTileEventArgs ea);
	public delegate void ZenmeRixLoadedEventHandler(ZenmeRixLoadedEventArgs ea);
	public delegate void ZenmeRixUnloadingEventHandler(ZenmeRixUnloadingEventArgs ea);
	public delegate void DebuggerContextChangedHandler(DebuggerContextChangedEventArgs ea);
	public delegate void DebuggerEnterBreakModeHandler(DebuggerEnterBreakModeEventArgs ea);
	/// <summary>
	/// Design and run mode share one args type, so a single method can handle both.
	/// </summary>
	public delegate void DebuggerEnterDesignModeHandler(DebuggerEnterModeEventArgs ea);
	public delegate void DebuggerEnterRunModeHandler(DebuggerEnterModeEventArgs ea);
	/// <summary>
	/// Unhandled and thrown exceptions likewise share one args type.
	/// </summary>
	public delegate void DebuggerExceptionNotHandledHandler(DebuggerExceptionEventArgs ea);
	public delegate void DebuggerExceptionThrownHandler(DebuggerExceptionEventArgs ea);
	public delegate void DelegateMethodGeneratedEventHandler(DelegateMethodGeneratedEventArgs ea);
}
