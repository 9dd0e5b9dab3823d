/*
 * Event data types carrying a source file, plus its old and new paths for a rename. Each value is
 * fixed by the constructor and exposed read-only.
 */
using System;
namespace DevExpress.SolriNex.StructuralParser {

    public class SourceFileRemovedEventArgs : System.EventArgs {
		private SourceFile _SourceFile;

		public SourceFileRemovedEventArgs(SourceFile sourceFile) {
			_SourceFile = sourceFile;
		}

		public SourceFile SourceFile {
			get {return _SourceFile;}
		}
    }

    public class SourceFileRenamedEventArgs : System.EventArgs {
		private SourceFile _SourceFile;
		private string _OldPath;
		private string _NewPath;

		public SourceFileRenamedEventArgs(SourceFile sourceFile, string oldPath, string newPath) {
			_SourceFile = sourceFile;
			_OldPath = oldPath;
			_NewPath = newPath;
		}

		public SourceFile SourceFile {
			get {return _SourceFile;}
		}

		public string OldPath {
			get {return _OldPath;}
		}

		public string NewPath {
			get {return _NewPath;}
		}
    }
}
