// Stand-in for the Visual Studio host of the workflow toolbox package: creates and sites it with a toolbox
// service that records AddTab and AddItem, and raises ToolboxInitialized.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Microsoft.VisualStudio;
using Microsoft.VisualStudio.Shell.Interop;
using DevExpress.Workflow.ToolBoxPackage;
using IOleServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;
using IOleDataObject = Microsoft.VisualStudio.OLE.Interop.IDataObject;

namespace ToolboxHost {
    public class RecordingToolbox : IVsToolbox {
        public readonly List<string> Tabs = new List<string>();
        public readonly List<ToolboxEntry> Items = new List<ToolboxEntry>();
        public int AddTab(string lpszTab) {
            Tabs.Add(lpszTab);
            return VSConstants.S_OK;
        }
        public int AddItem(IOleDataObject pDO, TBXITEMINFO[] ptif, string lpszTab) {
            System.Windows.Forms.IDataObject data = (System.Windows.Forms.IDataObject)pDO;
            Items.Add(new ToolboxEntry(lpszTab, ptif[0].bstrText, ptif[0].hBmp, (string)data.GetData("CF_WORKFLOW_4"), (string)data.GetData("WorkflowItemTypeNameFormat")));
            return VSConstants.S_OK;
        }
        /// <summary>
        /// This and every other toolbox call below, apart from AddTab and AddItem, returns
        /// E_NOTIMPL without acting, whereas the Visual Studio toolbox carries them out.
        /// </summary>
        public int SetCursor() { return VSConstants.E_NOTIMPL; }
        public int GetData(out IOleDataObject ppDO) { ppDO = null; return VSConstants.E_NOTIMPL; }
        public int DataUsed() { return VSConstants.E_NOTIMPL; }
        public int GetFrame(out IVsWindowFrame ppWindowFrame) { ppWindowFrame = null; return VSConstants.E_NOTIMPL; }
        public int RemoveItem(IOleDataObject pDO) { return VSConstants.E_NOTIMPL; }
        public int RegisterDataProvider(IVsToolboxDataProvider pDP, out uint pdwProvider) { pdwProvider = 0; return VSConstants.E_NOTIMPL; }
        public int UnregisterDataProvider(uint dwProvider) { return VSConstants.E_NOTIMPL; }
        public int GetTab(out string pbstrTab) { pbstrTab = null; return VSConstants.E_NOTIMPL; }
        public int RemoveTab(string lpszTab) { return VSConstants.E_NOTIMPL; }
        public int SelectTab(string lpszTab) { return VSConstants.E_NOTIMPL; }
        public int EnumTabs(out IEnumToolboxTabs ppEnum) { ppEnum = null; return VSConstants.E_NOTIMPL; }
        public int SelectItem(IOleDataObject pDO) { return VSConstants.E_NOTIMPL; }
        public int EnumItems(string lpszTab, out IEnumToolboxItems ppEnum) { ppEnum = null; return VSConstants.E_NOTIMPL; }
        public int SetItemInfo(IOleDataObject pDO, TBXITEMINFO[] ptif) { return VSConstants.E_NOTIMPL; }
        public int AddActiveXItem(ref Guid clsid, string lpszTab, IVsHierarchy pHierarchy) { return VSConstants.E_NOTIMPL; }
        public int UpdateToolboxUI() { return VSConstants.E_NOTIMPL; }
        public int AddItemFromFile(string pszFilename, IVsHierarchy pHierSource, out int pfItemAdded) { pfItemAdded = 0; return VSConstants.E_NOTIMPL; }
        public int IsCurrentUser(IVsToolboxUser pUser, out int pfCurrent) { pfCurrent = 0; return VSConstants.E_NOTIMPL; }
        public int AddTabEx(string lpszTab, VSTBXTABVIEW tv) { return VSConstants.E_NOTIMPL; }
        public int SetTabView(string lpszTab, VSTBXTABVIEW tv) { return VSConstants.E_NOTIMPL; }
        public int GetTabView(string lpszTab, VSTBXTABVIEW[] ptv) { return VSConstants.E_NOTIMPL; }
    }
    public class ToolboxEntry {
        public readonly string Tab, Caption, Format, TypeName;
        public readonly IntPtr Bitmap;
        public ToolboxEntry(string tab, string caption, IntPtr bitmap, string format, string typeName) {
            Tab = tab; Caption = caption; Bitmap = bitmap; Format = format; TypeName = typeName;
        }
    }
    // The shell's activity log, which the package framework writes to while it is sited.
    public class ActivityLog : IVsActivityLog {
        /// <summary>
        /// Entries are discarded and S_OK is returned, whereas the Visual Studio activity log
        /// writes them to its log file.
        /// </summary>
        public int LogEntry(uint actType, string pszSource, string pszDescription) {
            return VSConstants.S_OK;
        }
        public int LogEntryGuid(uint actType, string pszSource, string pszDescription, Guid guid) { return VSConstants.S_OK; }
        public int LogEntryHr(uint actType, string pszSource, string pszDescription, int hr) { return VSConstants.S_OK; }
        public int LogEntryGuidHr(uint actType, string pszSource, string pszDescription, Guid guid, int hr) { return VSConstants.S_OK; }
        public int LogEntryPath(uint actType, string pszSource, string pszDescription, string pszPath) { return VSConstants.S_OK; }
        public int LogEntryGuidPath(uint actType, string pszSource, string pszDescription, Guid guid, string pszPath) { return VSConstants.S_OK; }
        public int LogEntryHrPath(uint actType, string pszSource, string pszDescription, int hr, string pszPath) { return VSConstants.S_OK; }
        public int LogEntryGuidHrPath(uint actType, string pszSource, string pszDescription, Guid guid, int hr, string pszPath) { return VSConstants.S_OK; }
    }
    // The shell's service provider: hands the toolbox to the package.
    public class Shell : IOleServiceProvider {
        public readonly RecordingToolbox Toolbox = new RecordingToolbox();
        readonly ActivityLog log = new ActivityLog();
        /// <summary>
        /// Only the toolbox and the activity log are served, and any other service gives
        /// E_NOINTERFACE. riid is ignored and the pointer returned is the object's IUnknown,
        /// whereas the shell's QueryService returns the interface that riid asks for.
        /// </summary>
        public int QueryService(ref Guid guidService, ref Guid riid, out IntPtr ppvObject) {
            ppvObject = IntPtr.Zero;
            object service = null;
            if(guidService == typeof(SVsToolbox).GUID)
                service = Toolbox;
            else if(guidService == typeof(SVsActivityLog).GUID)
                service = log;
            if(service == null)
                return VSConstants.E_NOINTERFACE;
            ppvObject = Marshal.GetIUnknownForObject(service);
            return VSConstants.S_OK;
        }
        public RecordingToolbox FillToolbox() {
            IVsPackage package = new XafWorkflowToolBoxPackage();
            package.SetSite(this);
            package.ResetDefaults((uint)__VSPKGRESETFLAGS.PKGRF_TOOLBOXITEMS);
            return Toolbox;
        }
        static void Main(string[] args) {
            if(args.Length > 0 && args[0] == "pkgdef") {
                Console.Write(PkgdefContext.Write(typeof(XafWorkflowToolBoxPackage)));
                return;
            }
            RecordingToolbox toolbox = new Shell().FillToolbox();
            foreach(string tab in toolbox.Tabs)
                Console.WriteLine("AddTab  " + tab);
            foreach(ToolboxEntry item in toolbox.Items)
                Console.WriteLine("AddItem " + item.Tab + " | " + item.Caption + " | " + item.Format + " | " + item.TypeName + (item.Bitmap != IntPtr.Zero ? " | bitmap" : ""));
        }
    }
}
