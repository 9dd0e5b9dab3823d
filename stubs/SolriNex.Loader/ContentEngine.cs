// Stand-in of the add-in's content engine (IContentService), which the loader registers as the core starts: its code
// preview window, a window over the editor that shows the code a change puts at a place of a view.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using Facade = DevExpress.SolriNex.Core.SolriNex;
using Label = System.Windows.Forms.Label;

namespace DevExpress.ZenmeRix.Loader {
	public class ContentEngine : IContentService {
		readonly List<CodePreviewWindow> _Windows = new List<CodePreviewWindow>();
		/// <summary>A new preview window at the place of the view; none for a view without a window.</summary>
		public object GetCodePreviewWindowInstance(TextView view, SourcePoint location, bool moveByHalfLineUp, bool showAtTop) {
			if (view == null || view.Handle == IntPtr.Zero)
				return null;
			CodePreviewWindow window = new CodePreviewWindow(view, location, moveByHalfLineUp, showAtTop);
			_Windows.Add(window);
			return window;
		}
		/// <summary>The engine's windows go as the core unloads.</summary>
		internal void Close() {
			foreach (CodePreviewWindow window in _Windows)
				window.Dispose();
			_Windows.Clear();
		}
	}

	/// <summary>
	/// The code in the editor's font and colours, in a window just below the line of its place (half a line up when
	/// asked, or at the view's top), moved down off the ranges whose marks it would cover.
	/// </summary>
	public class CodePreviewWindow : Form, ICodePreviewWindow {
		readonly TextView _View;
		readonly SourcePoint _Location;
		readonly bool _MoveByHalfLineUp, _ShowAtTop;
		readonly Label _Code = new Label { AutoSize = true, UseMnemonic = false };

		public CodePreviewWindow(TextView view, SourcePoint location, bool moveByHalfLineUp, bool showAtTop) {
			_View = view;
			_Location = location;
			_MoveByHalfLineUp = moveByHalfLineUp;
			_ShowAtTop = showAtTop;
			FormBorderStyle = FormBorderStyle.None;
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.Manual;
			Font = Facade.VSSettings.Font;
			BackColor = Facade.VSSettings.PlainText.BackgroundColor;
			ForeColor = Facade.VSSettings.PlainText.ForegroundColor;
			Controls.Add(_Code);
		}
		protected override bool ShowWithoutActivation { get { return true; } }
		public string Code { get { return _Code.Text; } }
		public void AddCode(string code) {
			_Code.Text += code;
		}
		public void ShowPreview() {
			Point point = _View.GetPoint(_Location);
			point.Y = _ShowAtTop ? 0 : point.Y + (_MoveByHalfLineUp ? _View.LineHeight / 2 : _View.LineHeight);
			Location = _View.ToScreenPoint(point);
			ClientSize = _Code.PreferredSize;
			if (!Visible)
				Show();
		}
		public void HidePreview() {
			Hide();
		}
		/// <summary>Below the last line of each range it overlaps (the ranges' lines as the view shows them).</summary>
		public void CorrectLocation(IEnumerable<SourceRange> ranges) {
			List<SourceRange> sorted = new List<SourceRange>(ranges);
			sorted.Sort(delegate(SourceRange x, SourceRange y) { return x.Start.Line.CompareTo(y.Start.Line); });
			foreach (SourceRange range in sorted) {
				Point start = _View.ToScreenPoint(_View.GetPoint(range.Start)), end = _View.ToScreenPoint(_View.GetPoint(range.End));
				Rectangle marks = range.Start.Line == range.End.Line
					? Rectangle.FromLTRB(start.X, start.Y, end.X, end.Y + _View.LineHeight)
					: Rectangle.FromLTRB(_View.ToScreenPoint(Point.Empty).X, start.Y, int.MaxValue, end.Y + _View.LineHeight);
				if (Bounds.IntersectsWith(marks))
					Top = marks.Bottom;
			}
		}
	}
}
