// Stand-in of the Visual Basic language service's quick fixes: the service asks its quick-fix aggregator for the
// fixes of an error span in a file the host knows by a handle; with no aggregator of the editor's own, it has none.
using System;
using System.Collections.Generic;
using Microsoft.VisualBasic.QuickFixes;

namespace Microsoft.VisualBasic {
	public sealed class LanguageService {
		static LanguageService _Instance;
		readonly LanguageServiceHost _Host = new LanguageServiceHost();
		IQuickFixAggregator _quickFixAggregator = new QuickFixAggregator();

		/// <summary>The running service; none until the host starts it.</summary>
		public static LanguageService Instance {
			get {
				if (_Instance == null)
					throw new InvalidOperationException("The Visual Basic language service is not running.");
				return _Instance;
			}
		}
		public static LanguageService Start() {
			if (_Instance == null)
				_Instance = new LanguageService();
			return _Instance;
		}
		public LanguageServiceHost Host { get { return _Host; } }
		/// <summary>The fixes offered for an error in a span of a file (0-based lines and columns).</summary>
		public object[] GetQuickFixes(string fileName, int startLine, int startColumn, int endLine, int endColumn, int errorId) {
			return _quickFixAggregator.GetFixes(_Host.GetFileHandle(fileName), startLine, startColumn, endLine, endColumn, errorId);
		}

		/// <summary>The editor's own aggregator: it has no fixes of its own here.</summary>
		sealed class QuickFixAggregator : IQuickFixAggregator {
			public object[] GetFixes(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn, int errorId) {
				return new object[0];
			}
		}
	}
	/// <summary>The files the service knows, each by a handle.</summary>
	public sealed class LanguageServiceHost {
		readonly List<string> _Files = new List<string>();
		public IntPtr GetFileHandle(string fileName) {
			int index = _Files.IndexOf(fileName);
			if (index < 0) {
				_Files.Add(fileName);
				index = _Files.Count - 1;
			}
			return new IntPtr(index + 1);
		}
		internal string GetFileName(IntPtr handle) {
			int index = handle.ToInt32() - 1;
			return index >= 0 && index < _Files.Count ? _Files[index] : null;
		}
	}
	/// <summary>A file of the service by its handle.</summary>
	public sealed class SourceFile {
		readonly string _FileName;
		public SourceFile(LanguageServiceHost host, IntPtr fileHandle) {
			_FileName = host.GetFileName(fileHandle);
		}
		public string FileName { get { return _FileName; } }
	}
}

namespace Microsoft.VisualBasic.QuickFixes {
	public interface IQuickFixAggregator {
		object[] GetFixes(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn, int errorId);
	}
	public interface IQuickFixInfo {
		string DisplayName { get; }
		void Apply();
	}
	public interface INeedUIDisabledForTestHook {
		bool ShowMessageBoxes { get; set; }
	}
	public interface IQuickFixInfoApplyHook {
		void ApplyHook();
	}
}
