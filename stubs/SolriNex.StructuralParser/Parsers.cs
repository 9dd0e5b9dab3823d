// Stand-in for the add-in's parser front ends: readers of source text and the per-language parsers (Roslyn underneath).
using System;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	public interface ISourceReader : IDisposable {
		string ReadToEnd();
		bool IsDisposing { get; }
		bool IsDisposed { get; }
	}
	public class SourceStringReader : ISourceReader {
		string _Text;
		public SourceStringReader(string text) { _Text = text ?? string.Empty; }
		/// <summary>A text that starts at line, offset of its file.</summary>
		public SourceStringReader(string text, int line, int offset) : this(text) { Line = line; Offset = offset; }
		public int Line { get; private set; } = 1;
		public int Offset { get; private set; } = 1;
		public string ReadToEnd() { return _Text; }
		public bool IsDisposing { get { return false; } }
		public bool IsDisposed { get; private set; }
		public void Dispose() { IsDisposed = true; }
	}
	public class SourceReader : SourceStringReader {
		public SourceReader(string path) : base(File.ReadAllText(path)) { }
	}

	public class ParserContext {
		public IDocument Document { get; set; }
		public LanguageElement Context { get; set; }
		public SourceFile SourceFile { get; set; }
		public ISourceReader SourceReader { get; set; }
		public bool AllowCommentsInParseTree { get; set; }
		public bool SaveUserFormat { get; set; }
		public void AutoSetValues() {
			if (SourceFile == null)
				SourceFile = Context as SourceFile;
		}
	}

	/// <summary>A parser: reads the source and builds the file's tree.</summary>
	public abstract class ParserBase {
		public virtual SourceFile GetSourceFile(string path) { return new SourceFile(path); }
		public LanguageElement Parse(ParserContext context, ISourceReader reader) {
			SourceFile file = context.SourceFile ?? new SourceFile();
			string code = reader.ReadToEnd();
			file.RemoveNodes();
			file.SourceCode = code;
			Build(file, code);
			return file;
		}
		protected abstract void Build(SourceFile file, string code);
	}
	public class CSharp30Parser : ParserBase {
		protected override void Build(SourceFile file, string code) { new CSharpTreeBuilder(file, code).Build(); }
	}
	public class VB10Parser : ParserBase {
		protected override void Build(SourceFile file, string code) { new BasicTreeBuilder(file, code).Build(); }
	}
}
