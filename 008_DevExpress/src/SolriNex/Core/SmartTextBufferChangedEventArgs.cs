/*
 * Holds one text buffer change as an operation, a line and text, all settable; the parameterless
 * constructor starts from None, line -1 and an empty string, and each setter returns early when
 * the value is unchanged.
 */
using DevExpress.SolriNex.Diagnostics.Core;
using EnvDTE;
using EnvDTE80;
using Debugger = System.Diagnostics.Debugger;

namespace DevExpress.SolriNex.Core
{
	public class SmartTextBufferChangedEventArgs
	{
		private SmartTextBufferOperation _Operation;
		private int _Line;
		private string _Text;
		public SmartTextBufferChangedEventArgs()
		{
			_Operation = SmartTextBufferOperation.None;
			_Line = -1;
			_Text = string.Empty;
		}
		public SmartTextBufferChangedEventArgs(SmartTextBufferOperation operation, int line, string text)
		{
			_Operation = operation;
			_Line = line;
			_Text = text;
		}
		public SmartTextBufferOperation Operation
		{
			get { return _Operation; }
			set
			{
				if (_Operation == value)
					return;
				_Operation = value;
			}
		}
		public int Line
		{
			get { return _Line; }
			set
			{
				if (_Line == value)
					return;
				_Line = value;
			}
		}
		public string Text
		{
			get { return _Text; }
			set
			{
				if (_Text == value)
					return;
				_Text = value;
			}
		}
	}
}
