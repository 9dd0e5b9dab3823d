/*
 * Reads line text from a text buffer and reopens that buffer by its full name after it is
 * disposed. SetBuffer stores the name and subscribes to Disposing, whose handler drops the buffer
 * and sets a flag that each read checks first.
 */
using System;
namespace DevExpress.ZenmeRix.TextBuffers{
	public class TextBufferLineReader:LineReaderBase{
		ITextBufferService _TextBufferService;
		string _BufferName;
		ITextBuffer _Buffer;
		bool _BufferIsDisposed;
		public TextBufferLineReader(ITextBufferService textBufferService,ITextBuffer document){
			_TextBufferService = textBufferService;
			SetBuffer(document);
		}
		void OpenBuffer(){
			// Uses a buffer the service already holds under the stored name, and opens one only
			// when none is found.
			ITextBuffer textBuffer = _TextBufferService[_BufferName];
			if(textBuffer == null)
				textBuffer = _TextBufferService.Open(_BufferName);
			SetBuffer(textBuffer);
		}
		void SetBuffer(ITextBuffer document){
			// A null buffer changes nothing, so after a failed reopen the flag stays set and each
			// later read tries again.
			if(document == null)
				return;
			_BufferIsDisposed = false;
			_BufferName = document.FullName;
			_Buffer = document;
			document.Disposing+=new TextBufferDisposingEventHandler(document_Disposing);
		}
		public override string GetLineText(int line){
			if(_BufferIsDisposed)
				OpenBuffer();
			if(Buffer == null)
				return string.Empty;
			int bufferLength = Buffer.GetLineLength(line);
			// Columns start at 1, so a line of length 5 is read from column 1 to column 6, one
			// past its last character.
			return Buffer.GetText(line,1,line,bufferLength+1);
		}
		public override string GetLines(int start,int end){
			if(_BufferIsDisposed)
				OpenBuffer();
			if(Buffer == null)
				return string.Empty;
			int endLength = Buffer.GetLineLength(end);
			return Buffer.GetText(start,1,end,endLength+1);
		}
		ITextBuffer Buffer{
			get{ return _Buffer; }
		}
		void document_Disposing(TextBufferDisposingEventArgs ea){
			_Buffer.Disposing -= new TextBufferDisposingEventHandler(document_Disposing);
			_Buffer = null;
			_BufferIsDisposed = true;
		}
	}
}
