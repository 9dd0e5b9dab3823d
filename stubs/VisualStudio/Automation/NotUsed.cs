// The members of the automation interfaces that nothing here calls yet (the rest of each stand-in class).
using System;

namespace VisualStudio.Automation {
	public sealed partial class Dte {
		/// <summary>
		/// Every DTE and DTE2 member from here to the end of this block throws
		/// NotImplementedException in this stub, unlike Visual Studio, which gives a value for each
		/// one (for Windows, the collection of the IDE's windows).
		/// </summary>
		global::EnvDTE.Windows global::EnvDTE.DTE.Windows { get { throw new NotImplementedException(); } }
		global::EnvDTE.AddIns global::EnvDTE.DTE.AddIns { get { throw new NotImplementedException(); } }
		global::EnvDTE.vsDisplay global::EnvDTE.DTE.DisplayMode { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.SelectedItems global::EnvDTE.DTE.SelectedItems { get { throw new NotImplementedException(); } }
		string global::EnvDTE.DTE.CommandLineArguments { get { throw new NotImplementedException(); } }
		/// <summary>
		/// LocaleID throws here, unlike Visual Studio, which returns the IDE's locale ID.
		/// </summary>
		int global::EnvDTE.DTE.LocaleID { get { throw new NotImplementedException(); } }
		global::EnvDTE.WindowConfigurations global::EnvDTE.DTE.WindowConfigurations { get { throw new NotImplementedException(); } }
		global::EnvDTE.Globals global::EnvDTE.DTE.Globals { get { throw new NotImplementedException(); } }
		global::EnvDTE.StatusBar global::EnvDTE.DTE.StatusBar { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.DTE.UserControl { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ObjectExtenders global::EnvDTE.DTE.ObjectExtenders { get { throw new NotImplementedException(); } }
		global::EnvDTE.Find global::EnvDTE.DTE.Find { get { throw new NotImplementedException(); } }
		global::EnvDTE.ItemOperations global::EnvDTE.DTE.ItemOperations { get { throw new NotImplementedException(); } }
		global::EnvDTE.UndoContext global::EnvDTE.DTE.UndoContext { get { throw new NotImplementedException(); } }
		global::EnvDTE.Macros global::EnvDTE.DTE.Macros { get { throw new NotImplementedException(); } }
		object global::EnvDTE.DTE.ActiveSolutionProjects { get { throw new NotImplementedException(); } }
		global::EnvDTE.DTE global::EnvDTE.DTE.MacrosIDE { get { throw new NotImplementedException(); } }
		string global::EnvDTE.DTE.RegistryRoot { get { throw new NotImplementedException(); } }
		global::EnvDTE.ContextAttributes global::EnvDTE.DTE.ContextAttributes { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.DTE.SuppressUI { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.Debugger global::EnvDTE.DTE.Debugger { get { throw new NotImplementedException(); } }
		string global::EnvDTE.DTE.Edition { get { throw new NotImplementedException(); } }
		/// <summary>
		/// This DTE.GetObject throws for any name, unlike Visual Studio, which returns the
		/// automation object it registers under that name. HostEvents.GetObject in this stub does
		/// answer for its two project item event names.
		/// </summary>
		object global::EnvDTE.DTE.GetObject(string Name) { throw new NotImplementedException(); }
		string global::EnvDTE.DTE.SatelliteDllPath(string Path, string Name) { throw new NotImplementedException(); }
		global::EnvDTE.Windows global::EnvDTE80.DTE2.Windows { get { throw new NotImplementedException(); } }
		global::EnvDTE.AddIns global::EnvDTE80.DTE2.AddIns { get { throw new NotImplementedException(); } }
		global::EnvDTE.vsDisplay global::EnvDTE80.DTE2.DisplayMode { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.SelectedItems global::EnvDTE80.DTE2.SelectedItems { get { throw new NotImplementedException(); } }
		string global::EnvDTE80.DTE2.CommandLineArguments { get { throw new NotImplementedException(); } }
		int global::EnvDTE80.DTE2.LocaleID { get { throw new NotImplementedException(); } }
		global::EnvDTE.WindowConfigurations global::EnvDTE80.DTE2.WindowConfigurations { get { throw new NotImplementedException(); } }
		global::EnvDTE.Globals global::EnvDTE80.DTE2.Globals { get { throw new NotImplementedException(); } }
		global::EnvDTE.StatusBar global::EnvDTE80.DTE2.StatusBar { get { throw new NotImplementedException(); } }
		bool global::EnvDTE80.DTE2.UserControl { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ObjectExtenders global::EnvDTE80.DTE2.ObjectExtenders { get { throw new NotImplementedException(); } }
		global::EnvDTE.Find global::EnvDTE80.DTE2.Find { get { throw new NotImplementedException(); } }
		global::EnvDTE.ItemOperations global::EnvDTE80.DTE2.ItemOperations { get { throw new NotImplementedException(); } }
		global::EnvDTE.UndoContext global::EnvDTE80.DTE2.UndoContext { get { throw new NotImplementedException(); } }
		global::EnvDTE.Macros global::EnvDTE80.DTE2.Macros { get { throw new NotImplementedException(); } }
		object global::EnvDTE80.DTE2.ActiveSolutionProjects { get { throw new NotImplementedException(); } }
		global::EnvDTE.DTE global::EnvDTE80.DTE2.MacrosIDE { get { throw new NotImplementedException(); } }
		string global::EnvDTE80.DTE2.RegistryRoot { get { throw new NotImplementedException(); } }
		global::EnvDTE.ContextAttributes global::EnvDTE80.DTE2.ContextAttributes { get { throw new NotImplementedException(); } }
		bool global::EnvDTE80.DTE2.SuppressUI { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.Debugger global::EnvDTE80.DTE2.Debugger { get { throw new NotImplementedException(); } }
		string global::EnvDTE80.DTE2.Edition { get { throw new NotImplementedException(); } }
		object global::EnvDTE80.DTE2.GetObject(string Name) { throw new NotImplementedException(); }
		string global::EnvDTE80.DTE2.SatelliteDllPath(string Path, string Name) { throw new NotImplementedException(); }
		global::EnvDTE80.ToolWindows global::EnvDTE80.DTE2.ToolWindows { get { throw new NotImplementedException(); } }
		uint global::EnvDTE80.DTE2.GetThemeColor(global::EnvDTE80.vsThemeColors Element) { throw new NotImplementedException(); }
	}
	public sealed partial class MainWindow {
		/// <summary>
		/// Every Window member in this block throws in this stub, unlike Visual Studio, where the
		/// main window reports and accepts its visibility, position, size, state and caption. Here
		/// only HWnd reaches the form behind it.
		/// </summary>
		global::EnvDTE.Windows global::EnvDTE.Window.Collection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Visible { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Left { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Top { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Width { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Height { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.vsWindowState global::EnvDTE.Window.WindowState { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.LinkedWindows global::EnvDTE.Window.LinkedWindows { get { throw new NotImplementedException(); } }
		global::EnvDTE.Window global::EnvDTE.Window.LinkedWindowFrame { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Kind { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.ObjectKind { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Object { get { throw new NotImplementedException(); } }
		global::EnvDTE.ProjectItem global::EnvDTE.Window.ProjectItem { get { throw new NotImplementedException(); } }
		global::EnvDTE.Project global::EnvDTE.Window.Project { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Selection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Linkable { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Caption { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.IsFloating { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.AutoHides { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ContextAttributes global::EnvDTE.Window.ContextAttributes { get { throw new NotImplementedException(); } }
		void global::EnvDTE.Window.SetFocus() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetKind(global::EnvDTE.vsWindowType eKind) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Detach() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Attach(IntPtr lWindowHandle) { throw new NotImplementedException(); }
		object global::EnvDTE.Window.get_DocumentData(string bstrWhichData) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Activate() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Close(global::EnvDTE.vsSaveChanges SaveChanges) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetSelectionContainer(ref object[] Objects) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetTabPicture(object Picture) { throw new NotImplementedException(); }
	}
	public sealed partial class DocumentWindow {
		/// <summary>
		/// The document window's Window members throw as well, unlike Visual Studio, which reports
		/// each window's place, size, caption and kind and lets a caller activate or close it.
		/// </summary>
		global::EnvDTE.Windows global::EnvDTE.Window.Collection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Visible { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Left { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Top { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Width { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Height { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.vsWindowState global::EnvDTE.Window.WindowState { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.LinkedWindows global::EnvDTE.Window.LinkedWindows { get { throw new NotImplementedException(); } }
		global::EnvDTE.Window global::EnvDTE.Window.LinkedWindowFrame { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Kind { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.ObjectKind { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Object { get { throw new NotImplementedException(); } }
		global::EnvDTE.ProjectItem global::EnvDTE.Window.ProjectItem { get { throw new NotImplementedException(); } }
		global::EnvDTE.Project global::EnvDTE.Window.Project { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Selection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Linkable { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Caption { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.IsFloating { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.AutoHides { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ContextAttributes global::EnvDTE.Window.ContextAttributes { get { throw new NotImplementedException(); } }
		void global::EnvDTE.Window.SetFocus() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetKind(global::EnvDTE.vsWindowType eKind) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Detach() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Attach(IntPtr lWindowHandle) { throw new NotImplementedException(); }
		object global::EnvDTE.Window.get_DocumentData(string bstrWhichData) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Activate() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Close(global::EnvDTE.vsSaveChanges SaveChanges) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetSelectionContainer(ref object[] Objects) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetTabPicture(object Picture) { throw new NotImplementedException(); }
	}
	public sealed partial class SolutionFolder {
		global::EnvDTE.Properties global::EnvDTE._Solution.Properties { get { throw new NotImplementedException(); } }
		/// <summary>
		/// IsDirty and Saved on the solution throw here, unlike Visual Studio, which reports
		/// whether the solution has unsaved changes.
		/// </summary>
		bool global::EnvDTE._Solution.IsDirty { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE._Solution.Saved { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.Globals global::EnvDTE._Solution.Globals { get { throw new NotImplementedException(); } }
		global::EnvDTE.AddIns global::EnvDTE._Solution.AddIns { get { throw new NotImplementedException(); } }
		object global::EnvDTE._Solution.ExtenderNames { get { throw new NotImplementedException(); } }
		string global::EnvDTE._Solution.ExtenderCATID { get { throw new NotImplementedException(); } }
		void global::EnvDTE._Solution.SaveAs(string FileName) { throw new NotImplementedException(); }
		global::EnvDTE.Project global::EnvDTE._Solution.AddFromTemplate(string FileName, string Destination, string ProjectName, bool Exclusive) { throw new NotImplementedException(); }
		void global::EnvDTE._Solution.Remove(global::EnvDTE.Project proj) { throw new NotImplementedException(); }
		object global::EnvDTE._Solution.get_Extender(string ExtenderName) { throw new NotImplementedException(); }
		void global::EnvDTE._Solution.Create(string Destination, string Name) { throw new NotImplementedException(); }
		global::EnvDTE.Properties global::EnvDTE.Projects.Properties { get { throw new NotImplementedException(); } }
	}
	public sealed partial class ProjectFile {
		/// <summary>
		/// Project.IsDirty and Saved throw here, unlike Visual Studio, which reports the project's
		/// unsaved state. Project.Save and SaveAs throw too, so a project is never written through
		/// this stub.
		/// </summary>
		bool global::EnvDTE.Project.IsDirty { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.Properties global::EnvDTE.Project.Properties { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Project.ExtenderNames { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Project.ExtenderCATID { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Project.Saved { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ConfigurationManager global::EnvDTE.Project.ConfigurationManager { get { throw new NotImplementedException(); } }
		global::EnvDTE.Globals global::EnvDTE.Project.Globals { get { throw new NotImplementedException(); } }
		global::EnvDTE.ProjectItem global::EnvDTE.Project.ParentProjectItem { get { throw new NotImplementedException(); } }
		global::EnvDTE.CodeModel global::EnvDTE.Project.CodeModel { get { throw new NotImplementedException(); } }
		void global::EnvDTE.Project.SaveAs(string NewFileName) { throw new NotImplementedException(); }
		object global::EnvDTE.Project.get_Extender(string ExtenderName) { throw new NotImplementedException(); }
		void global::EnvDTE.Project.Save(string FileName) { throw new NotImplementedException(); }
		void global::EnvDTE.Project.Delete() { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::EnvDTE.ProjectItems.AddFromTemplate(string FileName, string Name) { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::EnvDTE.ProjectItems.AddFromFileCopy(string FilePath) { throw new NotImplementedException(); }
	}
	public sealed partial class ProjectFileItem {
		/// <summary>
		/// ProjectItem.IsDirty, Saved and FileCodeModel throw here, unlike Visual Studio, which
		/// reports the item's unsaved state and gives its code model.
		/// </summary>
		bool global::EnvDTE.ProjectItem.IsDirty { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.Properties global::EnvDTE.ProjectItem.Properties { get { throw new NotImplementedException(); } }
		object global::EnvDTE.ProjectItem.Object { get { throw new NotImplementedException(); } }
		object global::EnvDTE.ProjectItem.ExtenderNames { get { throw new NotImplementedException(); } }
		string global::EnvDTE.ProjectItem.ExtenderCATID { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.ProjectItem.Saved { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.ConfigurationManager global::EnvDTE.ProjectItem.ConfigurationManager { get { throw new NotImplementedException(); } }
		global::EnvDTE.FileCodeModel global::EnvDTE.ProjectItem.FileCodeModel { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.ProjectItem.SaveAs(string NewFileName) { throw new NotImplementedException(); }
		void global::EnvDTE.ProjectItem.ExpandView() { throw new NotImplementedException(); }
		object global::EnvDTE.ProjectItem.get_Extender(string ExtenderName) { throw new NotImplementedException(); }
		void global::EnvDTE.ProjectItem.Save(string FileName) { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::EnvDTE.ProjectItems.AddFromTemplate(string FileName, string Name) { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::EnvDTE.ProjectItems.AddFromFileCopy(string FilePath) { throw new NotImplementedException(); }
	}
	public sealed partial class DocumentList {
		global::EnvDTE.Document global::EnvDTE.Documents.Add(string Kind) { throw new NotImplementedException(); }
	}
	public sealed partial class OpenDocument {
		global::EnvDTE.Windows global::EnvDTE.Document.Windows { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Document.Selection { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Document.ExtenderNames { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Document.ExtenderCATID { get { throw new NotImplementedException(); } }
		int global::EnvDTE.Document.IndentSize { get { throw new NotImplementedException(); } }
		int global::EnvDTE.Document.TabSize { get { throw new NotImplementedException(); } }
		global::EnvDTE.Window global::EnvDTE.Document.NewWindow() { throw new NotImplementedException(); }
		/// <summary>
		/// Redo and Undo throw in this stub, unlike Visual Studio, which carries out the step on
		/// the document and returns whether it could.
		/// </summary>
		bool global::EnvDTE.Document.Redo() { throw new NotImplementedException(); }
		bool global::EnvDTE.Document.Undo() { throw new NotImplementedException(); }
		object global::EnvDTE.Document.get_Extender(string ExtenderName) { throw new NotImplementedException(); }
		void global::EnvDTE.Document.PrintOut() { throw new NotImplementedException(); }
		void global::EnvDTE.Document.ClearBookmarks() { throw new NotImplementedException(); }
		bool global::EnvDTE.Document.MarkText(string Pattern, int Flags) { throw new NotImplementedException(); }
		bool global::EnvDTE.Document.ReplaceText(string FindText, string ReplaceText, int Flags) { throw new NotImplementedException(); }
		/// <summary>
		/// TextDocument.Selection throws here, unlike Visual Studio, which returns the text
		/// selection of the document's active window.
		/// </summary>
		global::EnvDTE.TextSelection global::EnvDTE.TextDocument.Selection { get { throw new NotImplementedException(); } }
		int global::EnvDTE.TextDocument.IndentSize { get { throw new NotImplementedException(); } }
		int global::EnvDTE.TextDocument.TabSize { get { throw new NotImplementedException(); } }
		void global::EnvDTE.TextDocument.ClearBookmarks() { throw new NotImplementedException(); }
		bool global::EnvDTE.TextDocument.MarkText(string Pattern, int vsFindOptionsValue) { throw new NotImplementedException(); }
		bool global::EnvDTE.TextDocument.ReplacePattern(string Pattern, string Replace, int vsFindOptionsValue, ref global::EnvDTE.TextRanges Tags) { throw new NotImplementedException(); }
		bool global::EnvDTE.TextDocument.ReplaceText(string FindText, string ReplaceText, int vsFindOptionsValue) { throw new NotImplementedException(); }
		void global::EnvDTE.TextDocument.PrintOut() { throw new NotImplementedException(); }
	}
	public sealed partial class BufferPoint {
		/// <summary>
		/// These EditPoint and TextPoint members throw in this stub, unlike Visual Studio, where
		/// for example WordLeft and WordRight move the point by Count words and Copy, Cut and Paste
		/// use the clipboard.
		/// </summary>
		bool global::EnvDTE.EditPoint.TryToShow(global::EnvDTE.vsPaneShowHow How, object PointOrCount) { throw new NotImplementedException(); }
		global::EnvDTE.CodeElement global::EnvDTE.EditPoint.get_CodeElement(global::EnvDTE.vsCMElement Scope) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.WordLeft(int Count) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.WordRight(int Count) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.SetBookmark() { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.ClearBookmark() { throw new NotImplementedException(); }
		bool global::EnvDTE.EditPoint.NextBookmark() { throw new NotImplementedException(); }
		bool global::EnvDTE.EditPoint.PreviousBookmark() { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.PadToColumn(int Column) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.InsertFromFile(string File) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.Copy(object PointOrCount, bool Append) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.Cut(object PointOrCount, bool Append) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.Paste() { throw new NotImplementedException(); }
		bool global::EnvDTE.EditPoint.ReadOnly(object PointOrCount) { throw new NotImplementedException(); }
		bool global::EnvDTE.EditPoint.FindPattern(string Pattern, int vsFindOptionsValue, ref global::EnvDTE.EditPoint EndPoint, ref global::EnvDTE.TextRanges Tags) { throw new NotImplementedException(); }
		bool global::EnvDTE.EditPoint.ReplacePattern(global::EnvDTE.TextPoint Point, string Pattern, string Replace, int vsFindOptionsValue, ref global::EnvDTE.TextRanges Tags) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.Indent(global::EnvDTE.TextPoint Point, int Count) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.Unindent(global::EnvDTE.TextPoint Point, int Count) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.SmartFormat(global::EnvDTE.TextPoint Point) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.OutlineSection(object PointOrCount) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.ChangeCase(object PointOrCount, global::EnvDTE.vsCaseOptions How) { throw new NotImplementedException(); }
		void global::EnvDTE.EditPoint.DeleteWhitespace(global::EnvDTE.vsWhitespaceOptions Direction) { throw new NotImplementedException(); }
		bool global::EnvDTE.TextPoint.TryToShow(global::EnvDTE.vsPaneShowHow How, object PointOrCount) { throw new NotImplementedException(); }
		global::EnvDTE.CodeElement global::EnvDTE.TextPoint.get_CodeElement(global::EnvDTE.vsCMElement Scope) { throw new NotImplementedException(); }
	}
	public sealed partial class HostEvents {
		/// <summary>
		/// Command bar and task list events throw here, unlike Visual Studio, which returns an
		/// event source for the control or the filter.
		/// </summary>
		global::EnvDTE.CommandBarEvents global::EnvDTE.Events.get_CommandBarEvents(object CommandBarControl) { throw new NotImplementedException(); }
		global::EnvDTE.TaskListEvents global::EnvDTE.Events.get_TaskListEvents(string Filter) { throw new NotImplementedException(); }
	}
}

namespace VisualStudio.Automation {
	public sealed partial class HostCommands {
		/// <summary>
		/// Commands.Add, AddCommandBar, CommandInfo, Raise and RemoveCommandBar throw in this stub,
		/// unlike Visual Studio, where Raise runs the command with that group and ID.
		/// </summary>
		void global::EnvDTE.Commands.Add(string Guid, int ID, ref object Control) { throw new NotImplementedException(); }
		object global::EnvDTE.Commands.AddCommandBar(string Name, global::EnvDTE.vsCommandBarType Type, object CommandBarParent, int Position) { throw new NotImplementedException(); }
		void global::EnvDTE.Commands.CommandInfo(object CommandBarControl, out string Guid, out int ID) { throw new NotImplementedException(); }
		void global::EnvDTE.Commands.Raise(string Guid, int ID, ref object CustomIn, ref object CustomOut) { throw new NotImplementedException(); }
		void global::EnvDTE.Commands.RemoveCommandBar(object CommandBar) { throw new NotImplementedException(); }
	}
	public sealed partial class HostCommand {
	}
}
namespace VisualStudio.Automation {
	public sealed partial class ProjectReferences {
		/// <summary>
		/// These References and VSProject members throw here, unlike Visual Studio, where for
		/// example Refresh reloads the project's state and Imports lists its imports.
		/// </summary>
		global::VSLangProj.Reference global::VSLangProj.References.AddActiveX(string bstrTypeLibGuid, int lMajorVer, int lMinorVer, int lLocaleId, string bstrWrapperTool) { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::VSLangProj.VSProject.AddWebReference(string bstrUrl) { throw new NotImplementedException(); }
		global::VSLangProj.BuildManager global::VSLangProj.VSProject.BuildManager { get { throw new NotImplementedException(); } }
		void global::VSLangProj.VSProject.CopyProject(string bstrDestFolder, string bstrDestUNCPath, global::VSLangProj.prjCopyProjectOption copyProjectOption, string bstrUsername, string bstrPassword) { throw new NotImplementedException(); }
		global::EnvDTE.ProjectItem global::VSLangProj.VSProject.CreateWebReferencesFolder() { throw new NotImplementedException(); }
		global::VSLangProj.VSProjectEvents global::VSLangProj.VSProject.Events { get { throw new NotImplementedException(); } }
		void global::VSLangProj.VSProject.Exec(global::VSLangProj.prjExecCommand command, int bSuppressUI, object varIn, out object pVarOut) { throw new NotImplementedException(); }
		void global::VSLangProj.VSProject.GenerateKeyPairFiles(string strPublicPrivateFile, string strPublicOnlyFile) { throw new NotImplementedException(); }
		string global::VSLangProj.VSProject.GetUniqueFilename(object pDispatch, string bstrRoot, string bstrDesiredExt) { throw new NotImplementedException(); }
		global::VSLangProj.Imports global::VSLangProj.VSProject.Imports { get { throw new NotImplementedException(); } }
		void global::VSLangProj.VSProject.Refresh() { throw new NotImplementedException(); }
		string global::VSLangProj.VSProject.TemplatePath { get { throw new NotImplementedException(); } }
		global::EnvDTE.ProjectItem global::VSLangProj.VSProject.WebReferencesFolder { get { throw new NotImplementedException(); } }
		bool global::VSLangProj.VSProject.WorkOffline { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
	}
	public sealed partial class ProjectReference {
		int global::VSLangProj.Reference.BuildNumber { get { throw new NotImplementedException(); } }
		string global::VSLangProj.Reference.Culture { get { throw new NotImplementedException(); } }
		string global::VSLangProj.Reference.Description { get { throw new NotImplementedException(); } }
		object global::VSLangProj.Reference.get_Extender(string ExtenderName) { throw new NotImplementedException(); }
		string global::VSLangProj.Reference.ExtenderCATID { get { throw new NotImplementedException(); } }
		object global::VSLangProj.Reference.ExtenderNames { get { throw new NotImplementedException(); } }
		int global::VSLangProj.Reference.MajorVersion { get { throw new NotImplementedException(); } }
		int global::VSLangProj.Reference.MinorVersion { get { throw new NotImplementedException(); } }
		string global::VSLangProj.Reference.PublicKeyToken { get { throw new NotImplementedException(); } }
		int global::VSLangProj.Reference.RevisionNumber { get { throw new NotImplementedException(); } }
		bool global::VSLangProj.Reference.StrongName { get { throw new NotImplementedException(); } }
		string global::VSLangProj.Reference.Version { get { throw new NotImplementedException(); } }
	}
}
namespace VisualStudio.Automation {
	public sealed partial class OptionsProperty {
		/// <summary>
		/// Indexed values of an options property throw here, unlike Visual Studio, which reads and
		/// writes them by index.
		/// </summary>
		object global::EnvDTE.Property.get_IndexedValue(object Index1, object Index2, object Index3, object Index4) { throw new NotImplementedException(); }
		void global::EnvDTE.Property.set_IndexedValue(object Index1, object Index2, object Index3, object Index4, object Val) { throw new NotImplementedException(); }
		short global::EnvDTE.Property.NumIndices { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Property.Object { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
	}
}
