/*
 * Static wrapper over a single DiskLog: Start creates it once, and SendLine writes and flushes
 * each line. Calls do nothing before Start or while the log is disposing or disposed. Stop flushes
 * and closes the log without clearing the field, so a later Start returns early and does not
 * reopen it.
 */
using System;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.ZenmeRix.Controls.XtraGrid.View.Popup.QueryPopup;
using System.Diagnostics;
namespace DevExpress.SolriNex.StaticAnalysisTools
{
	public class CodeIssuesDiskLog
	{
		static DiskLog _DiskLog;

		public static void Start()
		{
			if (_DiskLog != null)
				return;
			_DiskLog = new DiskLog("CodeIssuesDiagnosticsLog");
			_DiskLog.Enabled = true;
		}

		public static void Stop()
		{
			if (_DiskLog == null)
				return;
			_DiskLog.Flush();
			_DiskLog.Close();
		}

		public static void SendLine(string msg, params object[] args)
		{
			if (_DiskLog == null || _DiskLog.IsDisposing || _DiskLog.IsDisposed)
				return;
			_DiskLog.SendLine(msg, args);
			_DiskLog.Flush();
		}

		public static void SendException(string message, Exception ex)
		{
			SendLine(message);
			SendException(ex);
		}

		/// <summary>
		/// Logs the message and stack trace, then recurses into inner exceptions, outermost first.
		/// </summary>
		public static void SendException(Exception ex)
		{
			if (ex == null)
				return;
			SendLine("Exception: {0} StackTrace: {1}", ex.Message, ex.StackTrace);
			if (ex.InnerException != null)
				SendException(ex.InnerException);
		}
	}
}
