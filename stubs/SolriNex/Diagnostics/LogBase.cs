// Stand-in of the add-in's logging framework: each category's log writes its lines to System.Diagnostics.Trace.
using System;
using System.Diagnostics;
using System.Drawing;

namespace DevExpress.SolriNex.Diagnostics {
	public abstract class LogBase<T> where T : LogBase<T>, new() {
		static readonly T Instance = new T();

		protected abstract string Category { get; }
		protected abstract Color Color { get; }

		static void Write(string kind, string text) {
			Trace.WriteLine(kind == null ? text : kind + ": " + text, Instance.Category);
		}
		static string Format(string format, object[] args) {
			return args == null || args.Length == 0 ? format : string.Format(format, args);
		}
		public static void SendMsg(string format, params object[] args) {
			Write(null, Format(format, args));
		}
		public static void SendMsg(ImageTypeClass imageType, string format, params object[] args) {
			Write(imageType.ToString(), Format(format, args));
		}
		public static void SendWarningWithStackTrace(string format, params object[] args) {
			Write("Warning", Format(format, args) + Environment.NewLine + Environment.StackTrace);
		}
		public static void SendErrorWithStackTrace(string format, params object[] args) {
			Write("Error", Format(format, args) + Environment.NewLine + Environment.StackTrace);
		}
		public static void SendException(string message, Exception e) {
			Write("Exception", message + Environment.NewLine + e);
		}
		public static void SendException(Exception e) {
			Write("Exception", e.ToString());
		}
		public static void SendExceptionSync(string message, Exception e) {
			SendException(message, e);
		}
		public static void SendExceptionSync(Exception e) {
			SendException(e);
		}
		public static void Send(string format, params object[] args) {
			SendMsg(format, args);
		}
		public static void SendError(string format, params object[] args) {
			Write("Error", Format(format, args));
		}
		public static void SendWarning(string format, params object[] args) {
			Write("Warning", Format(format, args));
		}
	}

	/// <summary>
	/// The kind of a log line, shown as its image in a log viewer.
	/// </summary>
	public class ImageTypeClass {
		public static readonly ImageTypeClass Success = new ImageTypeClass("Success");
		public static readonly ImageTypeClass Failure = new ImageTypeClass("Failure");
		public static readonly ImageTypeClass Window = new ImageTypeClass("Window");

		readonly string _Name;
		public ImageTypeClass() : this("Info") { }
		protected ImageTypeClass(string name) {
			_Name = name;
		}
		public override string ToString() {
			return _Name;
		}
	}
}

namespace DevExpress.SolriNex.Diagnostics.Core {
	/// <summary>
	/// Logger of the core (VSCore manager, loader).
	/// </summary>
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Core"; } }
		protected override Color Color { get { return Color.FromArgb(0x00, 0x80, 0xFF); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.General {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "General"; } }
		protected override Color Color { get { return Color.FromArgb(0x40, 0x40, 0x40); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Commands {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Commands"; } }
		protected override Color Color { get { return Color.FromArgb(0x80, 0x00, 0x80); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Events {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Events"; } }
		protected override Color Color { get { return Color.FromArgb(0x00, 0x80, 0x00); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Menus {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Menus"; } }
		protected override Color Color { get { return Color.FromArgb(0x80, 0x40, 0x00); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Messages {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Messages"; } }
		protected override Color Color { get { return Color.FromArgb(0x00, 0x40, 0x80); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Wizards {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Wizards"; } }
		protected override Color Color { get { return Color.FromArgb(0x80, 0x80, 0x00); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.Interop {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "Interop"; } }
		protected override Color Color { get { return Color.FromArgb(0x80, 0x00, 0x80); } }
	}
}

namespace DevExpress.SolriNex.Diagnostics.ToolWindows {
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "ToolWindows"; } }
		protected override Color Color { get { return Color.FromArgb(0x00, 0x80, 0x80); } }
	}
}
