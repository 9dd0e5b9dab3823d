/*
 * Declares the COM interop view of the unmanaged metadata dispenser, which creates a new metadata
 * scope or opens one from a file.
 */
using System;

namespace DevExpress.ZenmeRix.Decompiler.Pdb {
	/// <summary>
	/// CoClass lets C# write new IMetaDataDispenser() to create CoMetaDataDispenserClass.
	/// InterfaceIsIUnknown binds methods by vtable slot, so their order must match the native
	/// interface.
	/// </summary>
	[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("809c652e-7396-11d2-9771-00a0c9b4d50c"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.CoClass(typeof(CoMetaDataDispenserClass))]
	internal interface IMetaDataDispenser {
		/// <summary>
		/// PreserveSig returns the HRESULT as the uint result instead of throwing, so callers must
		/// check it. ppIUnk receives a raw COM pointer the caller must release.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		uint DefineScope([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref Guid rclsid, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)] int dwCreateFlags, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref Guid riid, out IntPtr ppIUnk);
		/// <summary>
		/// The path is marshalled as a UTF-16 LPWStr, and riid selects which interface comes back
		/// in ppIUnk.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		uint OpenScope([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string file, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)] int dwOpenFlags, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref Guid riid, out IntPtr ppIUnk);
	}
}
