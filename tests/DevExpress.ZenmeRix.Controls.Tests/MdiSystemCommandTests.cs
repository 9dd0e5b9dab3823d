/*
 * Checks that system commands posted into the message queue reach a native MDI view that tracks an
 * MDI child: a minimize is posted first, then a close. A 300 ms timer sequences the steps inside
 * Application.Run. The first tick records the child's state after the minimize and posts the
 * close. The second tick stops the timer and closes the parent, which ends the loop so the asserts
 * can run.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.NativeMdi;
using Xunit;

public class MdiSystemCommandTests {
	// Posts a message into the application's queue, as a window's system menu does (Mono's own MDI system menu acts
	// on the form directly and posts none).
	static void Post(Control window, int msg, int wParam) {
		// Msg is an enum inside the Windows Forms assembly, so the message number is converted
		// with Enum.ToObject. PostMessage is found by its exact parameter types.
		Type msgType = typeof(Form).Assembly.GetType("System.Windows.Forms.Msg");
		typeof(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public, null, new[] { typeof(IntPtr), msgType, typeof(IntPtr), typeof(IntPtr) }, null)
			.Invoke(null, new object[] { window.Handle, Enum.ToObject(msgType, msg), new IntPtr(wParam), IntPtr.Zero });
	}

	[Fact]
	public void PostedSystemCommandsReachTheViewWhileItHasDocuments() {
		Form parent = new Form { IsMdiContainer = true, ClientSize = new Size(400, 300) };
		Form child = new Form { MdiParent = parent };
		NativeMdiView view = new NativeMdiView();
		// Null until the first tick, which tells the handler which step to run.
		FormWindowState? minimized = null;
		Timer timer = new Timer { Interval = 300 };
		timer.Tick += (s, e) => {
			if(minimized == null) {
				minimized = child.WindowState;
				// SC_CLOSE is posted only after the minimize has been observed.
				Post(child, 0x0112, 0xF060);
			} else { timer.Stop(); parent.Close(); }
		};
		parent.Shown += (s, e) => {
			child.Show();
			// The child is shown before it is added, so it already has a handle when the messages
			// are posted.
			view.AddDocument(child);
			// SC_MINIMIZE, posted as soon as the view tracks the child.
			Post(child, 0x0112, 0xF020);
			timer.Start();
		};
		Application.Run(parent);
		Assert.Equal(FormWindowState.Minimized, minimized);
		// The posted close removed the document from the view and disposed the child form.
		Assert.Equal(0, view.Documents.Count);
		Assert.True(child.IsDisposed);
	}
}
