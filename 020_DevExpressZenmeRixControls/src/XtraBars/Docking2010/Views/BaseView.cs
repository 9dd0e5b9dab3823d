// Missing own logic of the document manager: views, documents and the document collection that the native MDI view's
// collection and the views' hit infos derive from.
using System;
using System.Collections.Generic;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010 {
	public static class WinAPIHelper {
		public const int WM_SYSCOMMAND = 0x0112;
		/// <summary>
		/// Keeps only the low 32 bits, with no overflow check. On a 64-bit process a value of
		/// 0x100000005 gives 5, and values above int.MaxValue wrap round to negative numbers.
		/// </summary>
		public static int GetInt(IntPtr value) { return unchecked((int)value.ToInt64()); }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views {
	public class BaseDocument : IDisposable {
		public BaseDocument(Form form) { Form = form; }
		public Form Form { get; private set; }
		public bool IsDisposed { get; private set; }
		/// <summary>
		/// After disposal Form is null, so Find on a form no longer matches this document. The form
		/// itself is not closed or disposed here.
		/// </summary>
		public void Dispose() { IsDisposed = true; Form = null; }
	}
	public abstract class BaseView {
		public abstract BaseDocumentCollection Documents { get; }
		// A system command sent to a document's window; true when the view handled it.
		public virtual bool ProcessSysCommand(IntPtr hWnd, int command) { return false; }
	}
	public class BaseViewHitInfo {
		public BaseViewHitInfo(BaseView view) { View = view; }
		public BaseView View { get; private set; }
	}
	// The documents of a view; the view sees their windows' messages after they were handled.
	public class BaseDocumentCollection : IMessageFilter {
		readonly List<BaseDocument> documents = new List<BaseDocument>();
		public BaseDocumentCollection(BaseView owner) { Owner = owner; }
		protected BaseView Owner { get; private set; }
		public int Count { get { return documents.Count; } }
		public BaseDocument this[int index] { get { return documents[index]; } }
		public void Add(BaseDocument document) {
			documents.Add(document);
			// The collection registers itself as an application-wide message filter only when it
			// goes from empty to one document. Later Adds, even of a document already present (the
			// list accepts it twice), do not register it again.
			if(documents.Count == 1) Application.AddMessageFilter(this);
			OnElementAdded(document);
		}
		public bool Remove(BaseDocument document) {
			if(!documents.Remove(document)) return false;
			// The filter is unregistered when the last document leaves. Removing a document that
			// is not in the list returns false, raises no callback and leaves the filter as it
			// was.
			if(documents.Count == 0) Application.RemoveMessageFilter(this);
			OnElementRemoved(document);
			return true;
		}
		public BaseDocument Find(Form form) { return documents.Find(d => d.Form == form); }
		protected virtual void OnElementAdded(BaseDocument element) { }
		protected virtual void OnElementRemoved(BaseDocument element) { }
		protected void DisposeDocument(Form form, bool closed) {
			// A form with no document is ignored. Otherwise the document is removed before it is
			// disposed, so OnElementRemoved still sees it with its Form set.
			BaseDocument document = Find(form);
			if(document == null) return;
			Remove(document);
			document.Dispose();
		}
		public bool PreFilterMessage(ref Message m) {
			// Each message the application's loop pre-filters is passed down with its window
			// resolved to a WinForms control, or null for a window that is not one. Returning true
			// would swallow the message; the base hook returns false, so every message is
			// dispatched.
			return PostFilterMessageCore(m.Msg, Control.FromHandle(m.HWnd), m.HWnd, m.WParam, m.LParam);
		}
		protected virtual bool PostFilterMessageCore(int Msg, Control wnd, IntPtr HWnd, IntPtr WParam, IntPtr LParam) { return false; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.NativeMdi {
	// The view of plain MDI children: close, minimize, maximize and restore go to the child window.
	public class NativeMdiView : BaseView {
		readonly NativeMdiViewDocumentCollection documents;
		public NativeMdiView() { documents = new NativeMdiViewDocumentCollection(this); }
		public override BaseDocumentCollection Documents { get { return documents; } }
		public BaseDocument AddDocument(Form form) {
			BaseDocument document = new BaseDocument(form);
			documents.Add(document);
			return document;
		}
		/// <summary>
		/// Only forms of this view are handled. A handle that is no WinForms Form, or a form never
		/// added through AddDocument, returns false so the caller can treat the command itself.
		/// </summary>
		public override bool ProcessSysCommand(IntPtr hWnd, int command) {
			Form form = Control.FromHandle(hWnd) as Form;
			if(form == null || documents.Find(form) == null) return false;
			// Each of the four recognised command codes applies its action to the form and reports
			// true; any other code falls through to false.
			switch(command) {
				case 0xF060: form.Close(); return true;
				case 0xF020: form.WindowState = FormWindowState.Minimized; return true;
				case 0xF030: form.WindowState = FormWindowState.Maximized; return true;
				case 0xF120: form.WindowState = FormWindowState.Normal; return true;
			}
			return false;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.MetroUI {
	public class MetroUIView : BaseView {
		readonly BaseDocumentCollection documents;
		/// <summary>
		/// Uses the plain collection, whose message hook passes every message on.
		/// </summary>
		public MetroUIView() { documents = new BaseDocumentCollection(this); }
		public override BaseDocumentCollection Documents { get { return documents; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTabbedMdi {
	public class DocumentSelectorItem {
		public string Caption { get; set; }
	}
	public class DocumentSelector : System.Windows.Forms.Control { }
	public class SetNextMdiChildEventArgs : EventArgs {
		/// <summary>
		/// Forward is fixed at construction; Handled is the only value a handler can change.
		/// </summary>
		public SetNextMdiChildEventArgs(bool forward) { Forward = forward; }
		public bool Forward { get; private set; }
		public bool Handled { get; set; }
	}
}
