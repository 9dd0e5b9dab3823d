/*
 * Serves as the COM package that gives Visual Studio its custom text marker types and its toolbox
 * entry. SetSite first initialises Services and then proffers the package itself under the marker
 * service GUID, keeping the returned cookie. Visual Studio then resolves that service through
 * QueryService, which hands back the package's own interfaces. GetTextMarkerType then maps each
 * known marker GUID to a new MarkerType subclass. Close revokes the proffer, tears down Services
 * and marks the package as zombied, after which both Close and SetSite fail. ResetDefaults
 * registers the NavigationProvider toolbox item.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using SDD = System.Drawing.Design;
using System.ComponentModel;
using System.Globalization;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.Interop;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.TextMarkers;
using DevExpress.ZenmeRix.Win32;

namespace DevExpress.SolriNex.Shell {
	[Guid( Constants.PackageId )]
	public class Package : IVsPackage, IVsInstalledProduct, Microsoft.VisualStudio.OLE.Interop.IServiceProvider, IVsTextMarkerTypeProvider {
		#region Types
		/// <summary>
		/// STR_ZenmeRix is not referenced in the shown code.
		/// </summary>
		const string STR_ZenmeRix = "ZenmeRix";
		/// <summary>
		/// Simple assembly name combined with this assembly's version, culture and key token to
		/// load the toolbox type.
		/// </summary>
		const string STR_DevExpressSolriNexLibrary = "DevExpress.SolriNex.Library";
		const string STR_ZenmeRixExtensionsProviders = "ZenmeRix: Extensions & Providers";
		#endregion

		#region Fields
		/// <summary>
		/// Set once by Close; afterwards Close and SetSite both return E_UNEXPECTED.
		/// </summary>
		bool m_Zombied;

		/// <summary>
		/// Cookie from ProfferService, which RevokeService needs in Close; it is meaningful only
		/// while m_MarkerServiceRegistered is true.
		/// </summary>
		uint m_MarkerServiceCookie;
		bool m_MarkerServiceRegistered;
		#endregion

		#region Supporting Methods
		void AddToolboxItem( SDD.IToolboxService toolboxService, string category, string typeName, string assemblyName, params ToolboxItemFilterAttribute[] filters ) {
			SDD.ToolboxItem item = this.GetZenmeRixToolboxItem( typeName, assemblyName );
			item.Filter = filters;
			toolboxService.AddToolboxItem( item, category );
		}
		SDD.ToolboxItem GetZenmeRixToolboxItem( string typeName, string assemblyName ) {
			return new SDD.ToolboxItem( GetZenmeRixType( typeName, assemblyName ) );
		}
		Type GetZenmeRixType( string typeName, string assemblyName ) {

			// The target assembly is named with this assembly's version, culture and public key
			// token, so it must match them to load. The result looks like "TypeName,
			// DevExpress.SolriNex.Library, Version=..., Culture=..., PublicKeyToken=...".
			AssemblyName zenmerixAssemblyName = Assembly.GetExecutingAssembly().GetName();

			AssemblyName objectTypeAssemblyName = new AssemblyName();
			if( zenmerixAssemblyName.Version != null )
				objectTypeAssemblyName.Version = (Version)zenmerixAssemblyName.Version.Clone();
			if( zenmerixAssemblyName.CultureInfo != null )
				objectTypeAssemblyName.CultureInfo = (CultureInfo)zenmerixAssemblyName.CultureInfo.Clone();
			objectTypeAssemblyName.SetPublicKeyToken( zenmerixAssemblyName.GetPublicKeyToken() );
			objectTypeAssemblyName.Name = assemblyName;

			// throwOnError is true, so a missing assembly or type raises an exception instead of
			// returning null.
			return Type.GetType( string.Format( "{0}, {1}", typeName, objectTypeAssemblyName ), true );
		}

		int LoadToolboxItems() {
			object toolboxServiceObject = VisualStudioServices.Query<SDD.IToolboxService, SDD.IToolboxService>();
			// Without a toolbox service nothing is added and the HRESULT is E_FAIL.
			if( toolboxServiceObject == null ) {
				return HResult.E_FAIL;
			}
			SDD.IToolboxService toolboxService = (SDD.IToolboxService)toolboxServiceObject;

			AddToolboxItem( toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Library.NavigationProvider", STR_DevExpressSolriNexLibrary );

			return HResult.S_OK;
		}
		#endregion

		#region IVsPackage implementation
		int IVsPackage.Close() {
			if( m_Zombied ) {
				return HResult.E_UNEXPECTED;
			}
			m_Zombied = true;

			// Revocation happens only when the proffer succeeded, and the cookie and flag are
			// cleared only when the proffer service is reachable.
			if( m_MarkerServiceRegistered ) {
				IProfferService profferService = Services.GetService<SProfferService, IProfferService>();
				if( profferService != null ) {
					int hr = profferService.RevokeService( m_MarkerServiceCookie );
					if( HResult.Failed( hr ) )
						Diagnostics.Interop.Log.SendErrorWithStackTrace( "Bad HRESULT (0x{0:x8} returned from IProfferService.RevokeService()." , hr );
					m_MarkerServiceCookie = 0;
					m_MarkerServiceRegistered = false;
				}
			}

			// Runs after the revoke, because the revoke itself needs Services to find the proffer
			// service.
			Services.TearDown();
			return HResult.S_OK;
		}

		int IVsPackage.CreateTool(ref Guid rguidPersistenceSlot) {
			return HResult.E_NOTIMPL;
		}

		int IVsPackage.GetAutomationObject( string pszPropName, out object ppDisp ) {
			ppDisp = null;
			return HResult.E_NOTIMPL;
		}

		int IVsPackage.GetPropertyPage( ref Guid rguidPage, VSPROPSHEETPAGE[] ppage ) {
			return HResult.E_NOTIMPL;
		}

		int IVsPackage.QueryClose( out int pfCanClose ) {
			pfCanClose = 1;
			return HResult.S_OK;
		}

		/// <summary>
		/// The reset flags are ignored; the toolbox item is added again each time.
		/// </summary>
		int IVsPackage.ResetDefaults( uint grfFlags ) {
			return LoadToolboxItems();
		}

		int IVsPackage.SetSite(Microsoft.VisualStudio.OLE.Interop.IServiceProvider psp ) {
			if( psp == null ) {
				return HResult.E_INVALIDARG;
			}

			if( m_Zombied ) {
				return HResult.E_UNEXPECTED;
			}

			// Must run before GetService, which looks up services through the site set up here.
			Services.SetUp( psp );

			IProfferService profferService = Services.GetService<SProfferService, IProfferService>();
			if( profferService != null ) {
				Guid markerMgrServiceGuid = Constants.IID_MarkerServiceId; 
				int hr = profferService.ProfferService( ref markerMgrServiceGuid, this, out m_MarkerServiceCookie );
				if( HResult.Failed( hr ) )
					Diagnostics.Interop.Log.SendErrorWithStackTrace( "Bad HRESULT (0x{0:x8} returned from IProfferService.ProfferService( {1:b} )." , hr, markerMgrServiceGuid );
				// Recorded from the HRESULT, so a failed proffer leaves Close with nothing to
				// revoke.
				m_MarkerServiceRegistered = HResult.Succeeded( hr );
			}
			return HResult.S_OK;
		}
		#endregion

		#region IVsInstalledProduct Implementation
		int IVsInstalledProduct.IdBmpSplash(out uint pIdBmp) {
			pIdBmp = (uint)0;
			return HResult.E_NOTIMPL;
		}

		int IVsInstalledProduct.IdIcoLogoForAboutbox(out uint pIdIco) {
			pIdIco = 101;
			return HResult.S_OK;
		}

		int IVsInstalledProduct.OfficialName(out string pbstrName) {
			pbstrName = Constants.OfficialName;
			return HResult.S_OK;
		}

		int IVsInstalledProduct.ProductDetails(out string pbstrProductDetails) {
			pbstrProductDetails = null;
			return HResult.E_NOTIMPL;
		}

		int IVsInstalledProduct.ProductID(out string pbstrPID) {
			pbstrPID = Assembly.GetExecutingAssembly().GetName().Version.ToString( 2 );
			return HResult.S_OK;
		}
		#endregion

		#region IServiceProvider implementation
		int Microsoft.VisualStudio.OLE.Interop.IServiceProvider.QueryService(ref Guid guidService, ref Guid riid, out IntPtr ppvObject) {
			ppvObject = IntPtr.Zero;

			// Any GUID other than the marker service gives E_INVALIDARG with a null pointer.
			if( guidService != Constants.IID_MarkerServiceId ) {
				return HResult.E_INVALIDARG;
			}

			IntPtr pUnwk = Marshal.GetIUnknownForObject( this );
			// Asks the package's own IUnknown for the requested interface, so the caller gets this
			// object, for example as IVsTextMarkerTypeProvider, and receives the QueryInterface
			// HRESULT.
			int hr = Marshal.QueryInterface( pUnwk, ref riid, out ppvObject );
			return hr;
		}
		#endregion

		#region IVsTextMarkerTypeProvider Members
		/// <summary>
		/// Each call creates a fresh marker instance, and a GUID that matches none of the eight
		/// constants gives a null marker and E_INVALIDARG.
		/// </summary>
		public int GetTextMarkerType( ref Guid pguidMarker, out IVsPackageDefinedTextMarkerType ppMarkerType ) {
			if( pguidMarker == Constants.IID_OnTheFlyErrorMarkerId )
				ppMarkerType = new OnTheFlyErrorMarkerType();
			else if( pguidMarker == Constants.IID_OnTheFlyWarningMarkerId )
				ppMarkerType = new OnTheFlyWarningMarkerType();
			else if( pguidMarker == Constants.IID_OnTheFlyHintMarkerId )
				ppMarkerType = new OnTheFlyHintMarkerType();
			else if( pguidMarker == Constants.IID_CodeSmellLightMarkerId )
				ppMarkerType = new LightCodeSmellMarkerType();
			else if( pguidMarker == Constants.IID_CodeSmellModerateMarkerId )
				ppMarkerType = new ModerateCodeSmellMarkerType();
			else if( pguidMarker == Constants.IID_CodeSmellSevereMarkerId )
				ppMarkerType = new SevereCodeSmellMarkerType();
			else if( pguidMarker == Constants.IID_DeadCodeMarkerId )
				ppMarkerType = new DeadCodeMarkerType();
			else if( pguidMarker == Constants.IID_DuplicateCodeMarkerId )
				ppMarkerType = new DuplicateCodeSmellMarkerType();
			else {
				ppMarkerType = null;
				return HResult.E_INVALIDARG;
			}
			return HResult.S_OK;
		}
		#endregion
	}
}
