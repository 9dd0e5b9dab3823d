/*
 * Reads local variable names and source sequence points for methods from a module's debug symbols
 * through the platform's unmanaged symbol APIs. GetSymReader lazily opens the metadata of the file
 * at the stored path through a COM metadata dispenser, binds a symbol reader to it with SymBinder,
 * and caches that reader for all later calls. The project root is passed to the binder as its
 * search path only when the reader is first created, so SetProjectRoot has to be called before the
 * first lookup for it to matter. Both public lookups swallow every exception and then report
 * failure as null results or default output values.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Diagnostics.SymbolStore;
using System.Security.Permissions;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.Decompiler.Pdb
{
    public class PdbHelper
    {
        /// <summary>
        /// The module path given to both OpenScope and the binder; an empty or null path makes
        /// every lookup return nothing.
        /// </summary>
        string _Path;
        /// <summary>
        /// Search path handed to SymBinder.GetReader; empty unless SetProjectRoot is called.
        /// </summary>
        string _ProjectRoot;
        /// <summary>
        /// Created once on first use and then returned as is, so later path or root changes do not
        /// reach it.
        /// </summary>
        ISymbolReader _SymReader;

        //http://msdn.microsoft.com/en-us/library/ms221028(VS.80).aspx
        [DllImport("ole32.dll", EntryPoint = "CoCreateInstance")]
        public static extern int CoCreateInstance(
            [In] ref Guid rclsid, 
            [In, MarshalAs(UnmanagedType.IUnknown)] object pUnkOuter, 
            [In] uint dwClsContext, 
            [In] ref Guid riid, 
            [MarshalAs(UnmanagedType.Interface)] out object ppv);

        public PdbHelper(string path)
        {
            _Path = path;
            _ProjectRoot = string.Empty;
        }

        /// <summary>
        /// Callers must hold unmanaged-code permission, since the method calls into COM.
        /// </summary>
        [SecurityPermissionAttribute(SecurityAction.Demand, Flags = SecurityPermissionFlag.UnmanagedCode)]
        ISymbolReader GetSymReader()
        {
            if (string.IsNullOrEmpty(_Path))
                return null;
            if (_SymReader != null)
                return _SymReader;

            // Interface ID asked of OpenScope; the raw interface pointer it returns is exactly
            // what SymBinder.GetReader takes as its importer argument.
            Guid iidMetaDataImport = new Guid(0x7DAC8207, 0xD3AE, 0x4C75, 0x9B, 0x67, 0x92, 0x80, 0x1A, 0x49, 0x7D, 0x44);
            IMetaDataDispenser dispenser = (IMetaDataDispenser)(new CoMetaDataDispenserClass());
            IntPtr rawMetaDataImport = IntPtr.Zero;
            dispenser.OpenScope(_Path, 0, ref iidMetaDataImport, out rawMetaDataImport);
            SymBinder binder = new SymBinder();
            try
            {
                _SymReader = binder.GetReader(rawMetaDataImport, _Path, _ProjectRoot);
            }
            finally
            {
                // OpenScope hands back a counted COM reference, and this releases it even when
                // GetReader throws, so the pointer is not leaked.
                if (rawMetaDataImport != IntPtr.Zero)
                    Marshal.Release(rawMetaDataImport);
            }
            return _SymReader;
        }

        /// <summary>
        /// Appends the names of locals declared directly in the given scope only; nested scopes are
        /// not visited here.
        /// </summary>
        void GetVariablesFromScope(ISymbolScope scope, List<string> result)
        {
            if (scope == null)
                return;
            ISymbolVariable[] locals = scope.GetLocals();
            for (int i = 0; i < locals.Length; i++)
                result.Add(locals[i].Name);
        }

        /// <summary>
        /// Converts the method's token into a SymbolToken, looks the method up, and gathers locals
        /// from its root scope and each direct child scope, in that order. Scopes nested two or
        /// more levels deep are not read. A null method, a missing reader, method or scope, or any
        /// exception all yield null rather than an empty list.
        /// </summary>
        public List<string> GetLocalVariablesNames(IMethodInfo info)
        {
            //render variable names
            try
            {
                if (info == null)
                    return null;

                ISymbolReader reader = GetSymReader();
                if (reader == null)
                    return null;

                int methodToken = Convert.ToInt32(info.Token);
                SymbolToken mdtk = new SymbolToken(methodToken);
                ISymbolMethod method = reader.GetMethod(mdtk);
                if (method == null)
                    return null;

                ISymbolScope scope = method.RootScope;
                if (scope == null)
                    return null;

                List<string> result = new List<string>();
                GetVariablesFromScope(scope, result);
                ISymbolScope[] children = scope.GetChildren();
                foreach (ISymbolScope childScope in children)
                    GetVariablesFromScope(childScope, result);
                return result;
            }
            catch
            {
                return null;
            }
        }

        /// <summary>
        /// Fills five parallel arrays where index i describes sequence point i: its IL offset and
        /// its start and end rows and columns. On any failure the arrays stay null and the URL
        /// stays empty; a method with no sequence points gets empty arrays.
        /// </summary>
        public void GetMethodOffsets(int tokenValue, out int[] offsets, out int[] startColumns, out int[] endColumns, out int[] startRows, out int[] endRows,
            out string firstFileUrl)
        {
            offsets = null;
            startColumns = null;
            endColumns = null;
            startRows = null;
            endRows = null;
            firstFileUrl = string.Empty;
            try
            {
                ISymbolReader reader = GetSymReader();

                if (reader == null)
                    return;

                SymbolToken mdtk = new SymbolToken(tokenValue);

                ISymbolMethod method = reader.GetMethod(mdtk);

                if (method == null)
                    return;

                int count = method.SequencePointCount;

                ISymbolDocument[] documents = new ISymbolDocument[count];
                offsets = new int[count];
                startColumns = new int[count];
                endColumns = new int[count];
                startRows = new int[count];
                endRows = new int[count];

                method.GetSequencePoints(offsets, documents, startRows, startColumns, endRows, endColumns);

                // Only the first point's document is reported, even though each point has its own
                // document.
                if (documents != null && documents.Length > 0 && documents[0] != null)
                    firstFileUrl = documents[0].URL;
            }
            catch
            {
            }
        }

        /// <summary>
        /// Takes effect only if called before the first symbol lookup.
        /// </summary>
        public void SetProjectRoot(string rootFolder)
        {
            _ProjectRoot = rootFolder;
        }

    }

    /// <summary>
    /// COM interop view of the metadata dispenser. DefineScope keeps the first vtable slot so
    /// OpenScope maps onto the second slot; removing it or reordering would call the wrong native
    /// method.
    /// </summary>
    [Guid("809C652E-7396-11D2-9771-00A0C9B4D50C"), ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IMetaDataDispenser
    {
        void DefineScope();
        /// <summary>
        /// PreserveSig makes OpenScope return the HRESULT as an int instead of throwing.
        /// </summary>
        [PreserveSig]
        int OpenScope(
          [MarshalAs(UnmanagedType.LPWStr)] string szScope,
          uint dwOpenFlags,
          [In] ref Guid refiid,
          out IntPtr unknown);
    }

    /// <summary>
    /// COM class stub; constructing it with new creates the native dispenser object from its class
    /// ID.
    /// </summary>
    [ComImport(), Guid("7D8CFAC3-48BC-4B33-A62F-FB987ED7F84C"), ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class CoMetaDataDispenserClass
    {
    }
}
