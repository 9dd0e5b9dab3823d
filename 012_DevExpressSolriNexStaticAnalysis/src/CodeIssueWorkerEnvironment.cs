/*
 * Supplies code issue workers with solution, cache, provider and suppression data through abstract
 * members, and provides static filters that decide whether a file may be checked. The main gate is
 * CanCheck(options, SourceFile). It resolves the file's source proxy and requires a non-misc
 * project and a supported language, with XAML allowed only when the options permit. It rejects
 * designer files unless they are allowed, and it requires the Compile build action for ordinary
 * project files. The instance overloads forward using the stored options, and the TextDocument
 * overload first looks up the file by its full name.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StaticAnalysisTools {
  public abstract class CodeIssueWorkerEnvironment {
    private ICodeIssueUIOptions _Options;

    public abstract bool IsSuppressed(CodeIssueProvider provider, ISuppressionScope scope);
    public abstract bool HasCachedCodeIssues(SourceFile fileNode);
    public abstract CodeIssueProvider[] GetEnabledProviders();
    public abstract SolutionElement GetSolutionInfo();
    public abstract ISuppressionScope GetSuppressionScope(IElement element);
    public abstract IEnumerable<CodeIssue> GetCachedCodeIssues(SourceFile fileNode);

    public CodeIssueWorkerEnvironment(ICodeIssueUIOptions options) {
      _Options = options;
    }
    public ICodeIssueUIOptions Options {
      get { return _Options; }
    }
    private static bool HasCompileBuildAction(SourceFile fileNode) {
      if (fileNode == null)
        return false;
      if (fileNode.LoadBuildAction == SourceFileBuildAction.Compile)
        return true;
      return false;
    }

    private static bool IsAspxPage(SourceFile fileNode) {
      if (fileNode == null)
        return false;
      return fileNode.IsAspFile;
    }
    private static bool IsJavaScriptFile(SourceFile document) {
      if (document == null)
        return false;
      string ext = Path.GetExtension(document.Name);
      return String.Compare(ext, ".js", true) == 0;
    }
    private static bool IsAspxFile(SourceFile document) {
      if (document == null)
        return false;
      string ext = Path.GetExtension(document.Name);
      return String.Compare(ext, ".aspx", true) == 0;
    }
    private static bool IsXamlFile(SourceFile fileNode) {
      if (fileNode == null)
        return false;
      string ext = Path.GetExtension(fileNode.Name);
      return String.Compare(ext, ".xaml", true) == 0;
    }
    /// <summary>
    /// Matches any name containing ".aspx.", for example "Default.aspx.cs"; a null name gives
    /// false.
    /// </summary>
    private static bool IsAspxCodeBehind(SourceFile fileNode) {
      if (fileNode == null)
        return false;
      string fileName = fileNode.Name;
      return fileName != null && fileName.Contains(".aspx.");
    }
    /// <summary>
    /// True only for files in a ProjectElement that is not a web site and that are not ASP pages or
    /// .js, .aspx, aspx code-behind or .xaml files. Only such files are later required to have the
    /// Compile build action.
    /// </summary>
    private static bool CanCheckBuildAction(SourceFile fileNode) {
      if (fileNode == null)
        return false;
      ProjectElement project = fileNode.Project as ProjectElement;
      if (project == null)
        return false;
      if (project.IsWebSite)
        return false;
      return !IsAspxPage(fileNode) && !IsJavaScriptFile(fileNode) && !IsAspxFile(fileNode) && !IsAspxCodeBehind(fileNode) && !IsXamlFile(fileNode);
    }
    public bool CanCheck(SourceFile fileNode) {
      return CanCheck(_Options, fileNode);
    }
    public bool CanCheckCodeIssues(ISourceFile file) {
      return CanCheckCodeIssues(_Options, file);
    }
    public bool CanCheck(TextDocument document) {
      SolutionElement sln = GetSolutionInfo();
      return CanCheck(_Options, sln, document);
    }
   
    /// <summary>
    /// Files without a project, or in a misc project, are rejected. The language comes from the
    /// file extension alone: XAML depends on options.CheckXAMLFiles, an unknown language gives
    /// false, and only the four listed languages give true.
    /// </summary>
    public static bool CanCheckCodeIssues(ICodeIssueUIOptions options, ISourceFile file) {
      SourceFile fileNode = file as SourceFile;
      if (fileNode == null)
        return false;
      IProjectElement project = file.Project;
      if (project == null || project.IsMiscProject) {
        if (project == null)
          CodeIssuesDiskLog.SendLine("project == null");
        if (project != null && project.IsMiscProject)
          CodeIssuesDiskLog.SendLine("project.IsMiscProject return true");
        return false;
      }
      string ext = Path.GetExtension(file.Name);
      ParserLanguageID lang = ParserLanguage.FromFileExtension(ext);
      if (lang == ParserLanguageID.Unknown) {
        CodeIssuesDiskLog.SendLine("languageID is null");
        return false;
      }
      if (lang == ParserLanguageID.XAML) {
        CodeIssuesDiskLog.SendLine("IsXAMLLanguage returned true");
        CodeIssuesDiskLog.SendLine("Options.CheckXAMLFiles: {0}", options.CheckXAMLFiles);
        return options.CheckXAMLFiles;
      }
      return lang == ParserLanguageID.CSharp ||
        lang == ParserLanguageID.VisualBasic ||
        lang == ParserLanguageID.MinusMinus ||
        lang == ParserLanguageID.JScriptSharp;
    }
    /// <summary>
    /// The checks run on the source-file proxy rather than on the node that was passed in.
    /// </summary>
    public static bool CanCheck(ICodeIssueUIOptions options, SourceFile fileNode) {
      if (fileNode == null)
        return false;
      if (fileNode != null)
        fileNode = fileNode.GetSourceFileProxy();
      if (!CanCheckCodeIssues(options, fileNode)) {
        CodeIssuesDiskLog.SendLine("Issues.CanCheckCodeIssues returned false");
        return false;
      }
      // Designer files are rejected unless the options allow checking designer-generated files.
      if (!options.CheckDesignerGeneratedFiles && SourceModelUtils.IsDesignerFile(fileNode)) {
        CodeIssuesDiskLog.SendLine("IsDesignerFile returned false");
        CodeIssuesDiskLog.SendLine("CheckDesignerGeneratedFiles: {0}", options.CheckDesignerGeneratedFiles);
        return false;
      }
      // Example: a file in a regular project whose build action is not Compile is rejected, while
      // the same file in a web-site project skips this test and is accepted.
      if (CanCheckBuildAction(fileNode)) {
        CodeIssuesDiskLog.SendLine("CanCheckBuildAction");
        if (!HasCompileBuildAction(fileNode)) {
          CodeIssuesDiskLog.SendLine("!HasCompileBuildAction");
          CodeIssuesDiskLog.SendLine("LoadBuildAction: {0}", fileNode.LoadBuildAction);
          return false;         
        }
      }
      return true;
    }
      
    /// <summary>
    /// A null document or solution leaves file null, and the SourceFile overload then returns
    /// false.
    /// </summary>
    public static bool CanCheck(ICodeIssueUIOptions options, SolutionElement solution, TextDocument document) {
      SourceFile file = null;
      if (document != null && solution != null)
        file = solution.FindSourceFile(document.FullName);
      return CanCheck(options, file);
    }
  }
}
