/*
 * Makes a plug-in extension whose work is done entirely by event handlers: checking authorization,
 * posting messages, passing on authorization info and supplying an authorization control all raise
 * events and read any result back from the event args. With no handler attached, Post does
 * nothing, Authorize does nothing and GetAutorizationControl returns null. SharingServices
 * collects the registered "Sharing" plug-in extensions as SharingProvider instances and looks one
 * up by ProviderName.
 */
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.ComponentModel;
using System.Resources;
using System;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.PlugInCore;
using DevExpress.SolriNex.VSPackage;

namespace DevExpress.SolriNex.Core.Sharing
{
	public class SharingProvider : ProviderBase
	{
		#region Fields
		private System.ComponentModel.Container components = null;
		#endregion

		#region Events
		[Browsable(true), Description("Handles authorization checks")]
		public event System.EventHandler<CheckSharingAuthorizationEventArgs> CheckAuthorization;
		[Browsable(true), Description("Handles posting messages to remote site")]
		public event System.EventHandler<PostSharingMessageEventArgs> PostMessage;
		[Browsable(true), Description("Receives authorization information")]
		public event System.EventHandler<ProcessAuthorizationEventArgs> ProcessAuthorization;
		[Browsable(true), Description("Obtains authorization control")]
		public event System.EventHandler<AuthorizationControlEventArgs> ObtainAuthorizationControl;
		#endregion

		#region Constructors
		public SharingProvider()
			: this(null)
		{
		}
		/// <summary>
		/// Adding itself to the given container ties this provider's disposal to the container's
		/// disposal.
		/// </summary>
		public SharingProvider(System.ComponentModel.IContainer container)
		{
			if (container != null)
				container.Add(this);
			InitializeComponent();
		}

		#endregion

		#region Initialize/Dispose
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
		}
		/// <summary>
		/// The inner components container is released only on an explicit dispose, not when
		/// disposing is false.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
					components.Dispose();
			}
			base.Dispose(disposing);
		}
		#endregion

		protected void OnCheckAuthorization(CheckSharingAuthorizationEventArgs args)
		{
			if (CheckAuthorization != null)
				CheckAuthorization(this, args);
			return;
		}

		protected void OnPostMessage(PostSharingMessageEventArgs args)
		{
			if (PostMessage != null)
				PostMessage(this, args);
		}

		/// <summary>
		/// Sealed to true, so no derived provider can limit the languages it is offered for.
		/// </summary>
		public override sealed bool IsLanguageSupported(string languageID)
		{
			return true;
		}

		/// <summary>
		/// Null or invalid info is dropped without raising the event, so handlers always receive
		/// info that reported IsValid.
		/// </summary>
		public void Authorize(AuthorizationInfo info)
		{
			if(info == null || !info.IsValid)
				return;
			if (ProcessAuthorization != null)
				ProcessAuthorization(this, new ProcessAuthorizationEventArgs(info));
		}

		public void Post(string message)
		{
            PostSharingMessageEventArgs args = new PostSharingMessageEventArgs(message);
			OnPostMessage(args);
		}

		public Bitmap Icon { get; set; }
		public Bitmap DisabledIcon { get; set; }

		/// <summary>
		/// Each handler gets the same args in subscription order, so with several handlers the last
		/// one to set Control decides the result.
		/// </summary>
		public AuthorizationControl GetAutorizationControl()
		{
			if (ObtainAuthorizationControl == null)
				return null;
			AuthorizationControlEventArgs args = new AuthorizationControlEventArgs();
			ObtainAuthorizationControl(this, args);
			return args.Control;
		}

		/// <summary>
		/// Same string as SharingServices.ExtensionName.
		/// </summary>
		protected internal override string ExtensionCategory
		{
			get { return "Sharing"; }
		}

		/// <summary>
		/// Recomputed on every read by raising CheckAuthorization; a handler reports authorization
		/// by setting Handled on the args.
		/// </summary>
		public bool IsAuthorized
		{
			get 
			{
				CheckSharingAuthorizationEventArgs args = new CheckSharingAuthorizationEventArgs();
				OnCheckAuthorization(args);
				return args.Handled;
			}
		}

		
	}

	public class SharingServices : Service
	{
		private const string ExtensionName = "Sharing";
		public SharingServices()
		{
		}
		protected internal override string Name
		{
			get { return ExtensionName; }
		}
		/// <summary>
		/// String.Compare here is case-sensitive and culture-sensitive; the first provider that
		/// matches is returned.
		/// </summary>
		public SharingProvider FindProvider(string providerName)
		{
			SharingProvider[] Providers = this.Providers;
			if (Providers == null)
				return null;
			foreach (SharingProvider provider in Providers)
				if (String.Compare(provider.ProviderName, providerName) == 0)
					return provider;
			return null;
		}
		public SharingProvider[] Providers
		{
			get
			{
				// A new array is built on each read; CopyTo throws InvalidCastException if any
				// "Sharing" extension is not a SharingProvider.
				DevExpress.SolriNex.Core.PlugInExtension[] plugInExtensions = SolriNex.PlugInExtensions[ExtensionName];
				SharingProvider[] extensions = new SharingProvider[plugInExtensions.Length];
				plugInExtensions.CopyTo(extensions, 0);
				return (SharingProvider[])extensions;
			}
		}
	}
}
