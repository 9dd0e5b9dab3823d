/*
 * Forwards IsPersistent to a static IXPOServices engine. When none is set, the getter asks the
 * loader to demand the service named XPO, the same name this class reports, and logs an error if
 * the demand fails.
 */
using System;
using EnvDTE;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.VSCore;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.XPO;
using CoreLog = DevExpress.SolriNex.Diagnostics.Core.Log;

namespace DevExpress.SolriNex.Core
{
	internal sealed class XPOServices : Service, IXPOServices
	{
		internal XPOServices() : base() { }
		protected internal override string Name { get { return "XPO"; } }
		static IXPOServices _Engine;
		internal static IXPOServices Engine
		{
			get
			{
				if(_Engine == null)
				{
					DemandResult demand = SolriNex.LoaderEngine.DemandService("XPO");
					if((demand & DemandResult.Fail) == DemandResult.Fail)
						CoreLog.SendErrorWithStackTrace("Attempt to demand IXPOServices has failed.");
				}
				return _Engine;
			}
			// Setting a second non-null engine throws; null can always be assigned, clearing the
			// slot for a new one.
			set 
			{ 
				if(_Engine != null && value != null)
					throw new InvalidOperationException("IXPOServices.Engine is already set.");
				_Engine = value;
			}
		}
		public bool IsPersistent(TypeDeclaration type) { return Engine.IsPersistent(type); }
	}
}
