// The editor model the core works on: text documents and views, text buffers, edit points, range collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	public class TextDocument {
	}
	public class TextView {
	}
	public class Language {
	}
	public class TextBuffer {
	}
	public class TextBufferUndoManager {
	}
	public class Tile {
	}
	public class TileVisual {
	}
	public class FileSourceRangeCollection {
	}
	public class SourceRangeCollection {
	}
	public class FileFormattingCollection {
	}
	public class LinkSelection {
	}
	public class TextChangeArgs {
	}
}

namespace DevExpress.ZenmeRix.TextBuffers {
	public interface ITextBuffer {
	}
	public interface ITextBufferService {
	}
	public interface ITextEditPoint {
	}
	public interface ITextBufferLock {
	}
	/// <summary>Reads the lines of a text, one by one or as a range.</summary>
	public abstract class LineReaderBase {
		public abstract string GetLineText(int line);
		public abstract string GetLines(int start, int end);
	}
	public interface IUndoRedoAction {
		string Description { get; }
	}
}

namespace DevExpress.SolriNex.Core.Replacement {
	public class Change {
	}
	public class ChangeCollection {
	}
	public class DocChangeContext {
	}
	public interface IDocChangeElement {
	}
	public class IDocChangeElementCollection {
	}
}
