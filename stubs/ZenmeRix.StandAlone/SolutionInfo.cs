// Stand-in of the add-in's stand-alone solution loader: a solution file's projects (their Compile items, or the
// source files under an SDK-style project's folder) as the element tree's solution, projects and files.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using System.Xml;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.ZenmeRix.StandAlone {
	public class FileSolutionInfo : ISolutionInfo {
		static readonly Regex _ProjectLine = new Regex("^Project\\(\"\\{[^}]+\\}\"\\)\\s*=\\s*\"(?<name>[^\"]+)\"\\s*,\\s*\"(?<path>[^\"]+)\"", RegexOptions.Multiline);
		static readonly string[] _SourceExtensions = { ".cs", ".vb" };
		readonly string _SolutionPath;
		SolutionElement _Solution;

		public FileSolutionInfo(string solutionPath) {
			_SolutionPath = solutionPath;
		}
		public string SolutionPath { get { return _SolutionPath; } }
		public SolutionElement Solution { get { return _Solution; } }
		public bool IsSolutionParsed { get { return _Solution != null; } }
		/// <summary>Closes the loaded solution: its files and caches go.</summary>
		public void CloseSolution() {
			if (_Solution != null)
				_Solution.CloseSolution();
			_Solution = null;
		}
		/// <summary>Reads the solution: a project a project line of the .sln, a file a source item of the project.</summary>
		public SolutionElement Load(ITaskProgress progress) {
			string folder = Path.GetDirectoryName(Path.GetFullPath(_SolutionPath));
			List<KeyValuePair<string, string>> projects = new List<KeyValuePair<string, string>>();
			foreach (Match match in _ProjectLine.Matches(File.ReadAllText(_SolutionPath))) {
				string path = Path.Combine(folder, match.Groups["path"].Value.Replace('\\', Path.DirectorySeparatorChar));
				if (File.Exists(path))
					projects.Add(new KeyValuePair<string, string>(match.Groups["name"].Value, path));
			}
			if (progress != null)
				progress.Start(projects.Count);
			SolutionElement solution = new SolutionElement(Path.GetFullPath(_SolutionPath));
			foreach (KeyValuePair<string, string> entry in projects) {
				if (progress != null && progress.IsCancelled)
					break;
				ProjectElement project = new ProjectElement(entry.Key, entry.Value);
				foreach (string file in GetSourceFiles(entry.Value))
					project.AddFile(file);
				solution.AddProject(project);
				if (progress != null) {
					progress.ProgressMessage(entry.Key);
					progress.UpdateProgress();
				}
			}
			if (progress != null)
				progress.Stop();
			_Solution = solution;
			// The loaded solution is the parser services' active one, as the host's solution is in the IDE.
			SourceModelService service = ParserServices.SourceModelService as SourceModelService;
			if (service != null)
				service.SetActiveSolution(solution);
			return solution;
		}
		static IEnumerable<string> GetSourceFiles(string projectPath) {
			string folder = Path.GetDirectoryName(projectPath);
			XmlDocument document = new XmlDocument();
			document.Load(projectPath);
			List<string> files = new List<string>();
			foreach (XmlNode node in document.GetElementsByTagName("Compile")) {
				XmlAttribute include = node.Attributes["Include"];
				if (include != null && !include.Value.Contains("*"))
					files.Add(Path.GetFullPath(Path.Combine(folder, include.Value.Replace('\\', Path.DirectorySeparatorChar))));
			}
			if (files.Count == 0 && document.DocumentElement != null && document.DocumentElement.HasAttribute("Sdk"))
				foreach (string file in Directory.GetFiles(folder, "*.*", SearchOption.AllDirectories)) {
					string relative = file.Substring(folder.Length).TrimStart(Path.DirectorySeparatorChar);
					if (Array.IndexOf(_SourceExtensions, Path.GetExtension(file).ToLowerInvariant()) >= 0 && !relative.StartsWith("bin" + Path.DirectorySeparatorChar) && !relative.StartsWith("obj" + Path.DirectorySeparatorChar))
						files.Add(file);
				}
			files.RemoveAll(file => !File.Exists(file));
			return files;
		}
	}
	/// <summary>A solution named by its file, loaded as FileSolutionInfo loads it.</summary>
	public class TestSolutionInfo : FileSolutionInfo {
		public TestSolutionInfo(string solutionPath) : base(solutionPath) { }
	}
}

namespace DevExpress.ZenmeRix.StandAlone.CodeAnalysis { class NamespacePlaceholder { } }

namespace DevExpress.ZenmeRix.StandAlone {
	/// <summary>Registers a language's parser for the version of the host the code is written for: the parser services parse that language.</summary>
	public class ParserServicesManager {
		static readonly ParserServicesManager _Instance = new ParserServicesManager();
		readonly Dictionary<LanguageID, VisualStudioVersion> _Languages = new Dictionary<LanguageID, VisualStudioVersion>();
		public static ParserServicesManager Instance { get { return _Instance; } }
		public void Register(LanguageID languageID, VisualStudioVersion version) {
			_Languages[languageID] = version;
			ParserServices.ActiveLanguage = languageID.ToString();
		}
		public bool IsRegistered(LanguageID languageID) {
			return _Languages.ContainsKey(languageID);
		}
		/// <summary>Takes back the registrations; the parser services go back to C#.</summary>
		public void UnRegister() {
			_Languages.Clear();
			ParserServices.ActiveLanguage = LanguageService.CSharp;
		}
	}
}

namespace DevExpress.ZenmeRix.Parser { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Parser.CSharp { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Parser.VB { class NamespacePlaceholder { } }
