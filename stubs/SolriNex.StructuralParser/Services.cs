// Stand-in for the add-in's parser services around the tree: parse worker, files cache, assembly references, settings types.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Threading;

namespace DevExpress.SolriNex.StructuralParser {
	public enum VisualStudioVersion { Unknown, VS2002, VS2003, Vs80, VS2005 = Vs80, Vs90, VS2008 = Vs90, vs2008 = Vs90, Vs100, VS2010 = Vs100, vs2010 = Vs100, VisualStudio2010 = Vs100, Vs110, VS2012 = Vs110, Vs120, Vs140, Vs150, Vs160, Vs170 }

	public interface ITabSettings {
		int TabSize { get; }
		int IndentSize { get; }
	}
	/// <summary>The text of an open document.</summary>
	public interface IDocument {
		string FullName { get; }
		string Text { get; }
	}
	public interface IFormattingService { }
	public interface IHtmlScriptDefinition : IElement {
		SourceRange CodeRange { get; }
	}
	public interface IObjectInitializerExpression : IExpression { }

	[Serializable]
	public class Comment : LanguageElement {
		public Comment() : base(LanguageElementType.Comment, string.Empty) { }
		public Comment(string text) : base(LanguageElementType.Comment, string.Empty) { Text = text; }
	}
	[Serializable]
	public class CommentCollection : List<Comment> { }

	public class ProjectElementRemovedEventArgs : EventArgs {
		public ProjectElementRemovedEventArgs(ProjectElement project) { Project = project; }
		public ProjectElement Project { get; private set; }
	}

	/// <summary>Disk cache of parsed files that a solution keeps; this stand-in keeps none, so there is nothing to read or write.</summary>
	public class FilesCacheBase {
		public virtual void DeserializeCache() { }
		public virtual void SerializeCache() { }
	}

	/// <summary>Helpers for naming cache files.</summary>
	public static class CacheUtils {
		/// <summary>A file name made of the path's stable hash (the same path gives the same name in every run).</summary>
		public static string GetHashedFileName(string path) {
			unchecked {
				uint hash = 2166136261;
				foreach (char c in (path ?? string.Empty).ToLowerInvariant()) {
					hash ^= c;
					hash *= 16777619;
				}
				return Path.GetFileNameWithoutExtension(path) + "_" + hash.ToString("x8");
			}
		}
	}

	/// <summary>A reference of a project to an assembly or to another project.</summary>
	public class AssemblyReference : IAssemblyReference {
		string _SourceProjectFullName;
		public AssemblyReference(string name) { Name = name; }
		public string Name { get; set; }
		public string FilePath { get; set; }
		public bool IsProjectReference { get { return !string.IsNullOrEmpty(_SourceProjectFullName); } }
		/// <summary>The type or namespace of the full name that the reference brings in: found among a referenced project's types
		/// (an assembly's own declarations are not read here).</summary>
		public IElement FindElementByFullName(string fullName, bool searchNamespaces, bool caseSensitive) {
			ProjectElement project = SourceProject;
			if (project == null || string.IsNullOrEmpty(fullName))
				return null;
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			foreach (IElement type in project.AllTypes)
				if (string.Equals(type.FullName, fullName, comparison))
					return type;
			if (searchNamespaces)
				foreach (IElement ns in ElementCollector.Collect(project, new ElementTypeFilter(typeof(INamespaceElement))))
					if (string.Equals(ns.FullName, fullName, comparison))
						return ns;
			return null;
		}
		public string SourceProjectFullName { get { return _SourceProjectFullName; } }
		/// <summary>The referenced project of the solution, for a project reference.</summary>
		public ProjectElement SourceProject {
			get {
				ISolutionElement solution = AssemblyReferenceManager.Instance.ParentSolution;
				if (!IsProjectReference || solution == null || solution.Projects == null)
					return null;
				foreach (IProjectElement project in solution.Projects)
					if (string.Equals(project.FilePath, _SourceProjectFullName, StringComparison.OrdinalIgnoreCase))
						return project as ProjectElement;
				return null;
			}
		}
		public void SetSourceProjectFullName(string fullName) { _SourceProjectFullName = fullName; }
		public void ClearSourceProject(ProjectElement project) {
			if (project != null && string.Equals(project.FullName, _SourceProjectFullName, StringComparison.OrdinalIgnoreCase))
				_SourceProjectFullName = null;
		}
	}

	/// <summary>Keeps which solution the assembly references belong to and where their caches go.</summary>
	public class AssemblyReferenceManager {
		static readonly AssemblyReferenceManager _Instance = new AssemblyReferenceManager();
		ISolutionElement _Solution;
		public static AssemblyReferenceManager Instance { get { return _Instance; } }
		public ISolutionElement ParentSolution { get { return _Solution; } }
		public void SetParentSolution(ISolutionElement solution) { _Solution = solution; }
		readonly Dictionary<string, int> _AssemblyModelCookies = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
		/// <summary>The number that stands for an assembly's model in compact elements (one a name, from 1).</summary>
		public int GetAssemblyModelCookie(string assemblyName) {
			lock (_AssemblyModelCookies) {
				int cookie;
				if (!_AssemblyModelCookies.TryGetValue(assemblyName ?? string.Empty, out cookie))
					_AssemblyModelCookies.Add(assemblyName ?? string.Empty, cookie = _AssemblyModelCookies.Count + 1);
				return cookie;
			}
		}
		public int Version { get; private set; }
		public void Rebuild() { Version++; }
		public void Clear() { Version = 0; }
		public string GetAssemblyCachePath(ISolutionElement solution, string assemblyPath) {
			string root = solution == null || string.IsNullOrEmpty(solution.FilePath) ? Path.GetTempPath() : Path.GetDirectoryName(solution.FilePath);
			return Path.Combine(root, CacheUtils.GetHashedFileName(assemblyPath));
		}
	}

	/// <summary>The worker that parses queued files in the background, in the order queued.</summary>
	public class ParseWorkerThread {
		static ParseWorkerThread _Instance;
		static readonly object _InstanceLock = new object();
		readonly Queue<SourceFile> _Queue = new Queue<SourceFile>();
		readonly object _QueueLock = new object();
		Thread _Thread;
		bool _Stopping;
		bool _Suspended;

		public static ParseWorkerThread Instance {
			get {
				lock (_InstanceLock) {
					if (_Instance == null)
						_Instance = new ParseWorkerThread();
					return _Instance;
				}
			}
		}
		public static void Start() { Instance.StartWorker(); }
		public static void Stop() { Instance.StopWorker(); }

		void StartWorker() {
			lock (_QueueLock) {
				if (_Thread != null) return;
				_Stopping = false;
				_Thread = new Thread(Work) { Name = "Parse Worker", IsBackground = true };
				_Thread.Start();
			}
		}
		void StopWorker() {
			Thread thread;
			lock (_QueueLock) {
				_Stopping = true;
				_Queue.Clear();
				Monitor.PulseAll(_QueueLock);
				thread = _Thread;
				_Thread = null;
			}
			if (thread != null && thread != Thread.CurrentThread)
				thread.Join();
		}
		public void Suspend() {
			lock (_QueueLock) _Suspended = true;
		}
		public void Resume() {
			lock (_QueueLock) {
				_Suspended = false;
				Monitor.PulseAll(_QueueLock);
			}
		}
		public bool IsBusy { get { lock (_QueueLock) return _Queue.Count > 0; } }
		public void AddFile(SourceFile file) {
			if (file == null) return;
			lock (_QueueLock) {
				_Queue.Enqueue(file);
				Monitor.PulseAll(_QueueLock);
			}
		}
		public void AddFiles(IEnumerable files) {
			if (files == null) return;
			foreach (object file in files)
				AddFile(file as SourceFile);
		}
		public void AddProject(ProjectElement project) {
			if (project == null) return;
			AddFiles(project.AllFiles);
		}
		void Work() {
			while (true) {
				SourceFile file;
				lock (_QueueLock) {
					while ((_Queue.Count == 0 || _Suspended) && !_Stopping)
						Monitor.Wait(_QueueLock);
					if (_Stopping) return;
					file = _Queue.Dequeue();
				}
				try {
					file.LoadCache();
				} catch (Exception e) {
					System.Diagnostics.Trace.WriteLine("Parse failed: " + file.FilePath + ": " + e.Message);
				}
				bool finished;
				lock (_QueueLock) finished = _Queue.Count == 0;
				if (finished && Finished != null)
					Finished(this, EventArgs.Empty);
			}
		}
		public event EventHandler Finished;
	}

	/// <summary>A string table shared by the compact elements.</summary>
	public class GlobalStringStorage {
		/// <summary>The string kept for value (one instance for equal strings).</summary>
		public string InternString(string value) { return Get(value); }
		static readonly Dictionary<string, string> _Strings = new Dictionary<string, string>();
		public static string Get(string value) {
			if (value == null) return null;
			lock (_Strings) {
				string result;
				if (!_Strings.TryGetValue(value, out result))
					_Strings.Add(value, result = value);
				return result;
			}
		}
		public static string Intern(string value) { return Get(value); }
		public static void Clear() {
			lock (_Strings) _Strings.Clear();
		}
	}


	/// <summary>Reads the projects of a Visual Studio solution.</summary>
	public static class EnvDTEUtils {
		public static ArrayList GetProjects(EnvDTE.Solution solution) {
			ArrayList result = new ArrayList();
			if (solution == null) return result;
			foreach (EnvDTE.Project project in solution.Projects)
				AddProject(result, project);
			return result;
		}
		static void AddProject(ArrayList result, EnvDTE.Project project) {
			if (project == null) return;
			// solution folders hold their projects as sub-project items
			if (project.Kind == "{66A26720-8FB5-11D2-AA7E-00C04F688DDE}") {
				foreach (EnvDTE.ProjectItem item in project.ProjectItems)
					AddProject(result, item.SubProject);
				return;
			}
			result.Add(project);
		}
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>Settings storage of a solution, a project or the add-in.</summary>
	public interface IDecoupledStorage : IDisposable { }

}

namespace DevExpress.SolriNex.Text {
	/// <summary>A tag found in text: its name and where it stands.</summary>
	public class TagText {
		public TagText(string text, int start) {
			Text = text;
			Start = start;
		}
		public string Text { get; private set; }
		public int Start { get; private set; }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Parser {
	/// <summary>The parser's log: writes to the trace listeners.</summary>
	public static class Log {
		public static void SendException(string message, Exception e) {
			System.Diagnostics.Trace.WriteLine(message + e);
		}
		public static void SendException(Exception e) {
			System.Diagnostics.Trace.WriteLine(e);
		}
		public static void SendError(string message) {
			System.Diagnostics.Trace.WriteLine(message);
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser.Diagnostics {
	public static class Log {
		public static void SendException(Exception e) {
			System.Diagnostics.Trace.WriteLine(e);
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>The signature of a file on disk (its name, size and write time): a cache entry is valid while they match.</summary>
	public class FileSignature {
		FileSignature() { }
		/// <summary>Throws when the file cannot be read.</summary>
		public FileSignature(string fileName) {
			FileInfo info = new FileInfo(fileName);
			FileName = fileName;
			Size = info.Length;
			LastWriteTime = info.LastWriteTimeUtc.Ticks;
		}
		public string FileName { get; private set; }
		public long Size { get; private set; }
		public long LastWriteTime { get; private set; }
		public void Write(BinaryWriter writer) {
			writer.Write(FileName ?? string.Empty);
			writer.Write(Size);
			writer.Write(LastWriteTime);
		}
		public static FileSignature Read(BinaryReader reader) {
			return new FileSignature { FileName = reader.ReadString(), Size = reader.ReadInt64(), LastWriteTime = reader.ReadInt64() };
		}
		public bool Match(FileSignature other) {
			return other != null && string.Equals(FileName, other.FileName, StringComparison.OrdinalIgnoreCase) && Size == other.Size && LastWriteTime == other.LastWriteTime;
		}
	}

	[Serializable]
	public class TypeReferenceExpressionCollection : NodeList, ITypeReferenceExpressionCollection, IEnumerable<TypeReferenceExpression> {
		public void Add(TypeReferenceExpression type) { base.Add(type); }
		public void Add(IElement type) { base.Add((TypeReferenceExpression)type); }
		public new TypeReferenceExpression this[int index] {
			get { return (TypeReferenceExpression)base[index]; }
			set { base[index] = value; }
		}
		ITypeReferenceExpression ITypeReferenceExpressionCollection.this[int index] { get { return this[index]; } }
		IEnumerator<TypeReferenceExpression> IEnumerable<TypeReferenceExpression>.GetEnumerator() {
			foreach (object type in (IEnumerable)this)
				yield return (TypeReferenceExpression)type;
		}
	}
	[Serializable]
	public class TypeParameterCollection : NodeList, ITypeParameterCollection {
		ITypeParameter ITypeParameterCollection.this[int index] { get { return (ITypeParameter)this[index]; } }
	}
	/// <summary>Elements generated together (a declaration with its dependencies), as the nodes of one container.</summary>
	[Serializable]
	public class ElementList : LanguageElement {
		public ElementList() : base(LanguageElementType.Unknown, string.Empty) { }
		public ElementList(IEnumerable elements) : this(elements, false) { }
		public ElementList(IEnumerable elements, bool clone) : this() {
			if (elements != null)
				foreach (LanguageElement element in elements)
					AddNode(clone ? (LanguageElement)element.Clone() : element);
		}
	}
	public interface ILambdaActivationCache {
		bool Contains(IAnonymousMethodExpression lambda, IDelegateElement delegateType);
		IAnonymousMethodExpression GetActivatedLambda(IAnonymousMethodExpression lambda, IDelegateElement delegateType);
		void AddActivatedLambda(IAnonymousMethodExpression lambda, IDelegateElement delegateType, IAnonymousMethodExpression activatedLambda);
	}
}

namespace DevExpress.ZenmeRix.Common {
	/// <summary>A plain tree of values.</summary>
	public class NodeTree {
		public NodeTree(object value) { Value = value; }
		public object Value { get; private set; }
		public System.Collections.Generic.List<NodeTree> Children { get; } = new System.Collections.Generic.List<NodeTree>();
	}
	public class NodeList : System.Collections.Generic.List<NodeTree> { }
}

namespace DevExpress.SolriNex.Core {
	public static class Helper {
		/// <summary>The text put where the caret goes in generated code.</summary>
		public const string CaretCaption = "/* caret */";
	}
}
