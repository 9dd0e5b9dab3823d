// Stand-in of the add-in's disk log: lines written to a file of the logs folder (the temporary folder's SolriNex Logs).
using System;
using System.IO;

namespace DevExpress.SolriNex.Diagnostics {
	public class DiskLog : IDisposable {
		readonly string _FileName;
		StreamWriter _Writer;
		public DiskLog(string name) {
			string folder = Path.Combine(Path.GetTempPath(), "SolriNex Logs");
			Directory.CreateDirectory(folder);
			_FileName = Path.Combine(folder, name + ".log");
		}
		public string FileName { get { return _FileName; } }
		public bool Enabled { get; set; }
		public bool IsDisposing { get; private set; }
		public bool IsDisposed { get; private set; }
		public void SendLine(string message, params object[] args) {
			if (!Enabled || IsDisposed)
				return;
			if (_Writer == null)
				_Writer = new StreamWriter(_FileName, true);
			_Writer.WriteLine("{0:HH:mm:ss.fff} {1}", DateTime.Now, args == null || args.Length == 0 ? message : string.Format(message, args));
		}
		public void Flush() {
			if (_Writer != null)
				_Writer.Flush();
		}
		public void Close() {
			Dispose();
		}
		public void Dispose() {
			if (IsDisposed)
				return;
			IsDisposing = true;
			if (_Writer != null)
				_Writer.Dispose();
			_Writer = null;
			IsDisposing = false;
			IsDisposed = true;
		}
	}
}
