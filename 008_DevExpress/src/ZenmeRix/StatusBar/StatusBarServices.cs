/*
 * Forwards each IStatusBarEngine call to one static engine shared by all instances. When no engine
 * is set, each call returns null or does nothing. Reading Engine while it is unset asks the loader
 * to demand the "StatusBar" service, logs the demand if it fails, and then returns whatever the
 * field holds.
 */
using System;

namespace DevExpress.ZenmeRix.StatusBar
{
	public class StatusBarServices : DevExpress.SolriNex.Core.Service, IStatusBarEngine
	{
		private const string ExtensionName = "StatusBar";

		private static IStatusBarEngine _Engine;

		public StatusBarServices()
		{
		}		

		public IStatusBarSector AddSector(string name)
		{
			if (Engine == null)
				return null;
			return Engine.AddSector(name);
		}

		public IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent)
		{
			if (Engine == null)
				return null;
			return Engine.AddSectorWithIcon(name, icon, hintContent);
		}

		public IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent, bool useHintSettings)
		{
			if (Engine == null)
				return null;
			return Engine.AddSectorWithIcon(name, icon, hintContent, useHintSettings);
		}

		public void RemoveSector(string name)
		{
			if (Engine == null)
				return;
			Engine.RemoveSector(name);
		}

		public void RemoveSector(IStatusBarSector sector)
		{
			if (Engine == null)
				return;
			Engine.RemoveSector(sector);
		}

		public IStatusBarSector FindSector(string name)
		{
			if (Engine == null)
				return null;
			return Engine.FindSector(name);
		}

		public IStatusBarSector FindSectorOrCreate(string name)
		{
			if (Engine == null)
				return null;
			return Engine.FindSectorOrCreate(name);
		}

		/// <summary>
		/// Each read while the field is null repeats the demand, so a later successful load can
		/// still supply the engine.
		/// </summary>
		internal static IStatusBarEngine Engine
		{
			get
			{
				if (_Engine == null)
				{
					DevExpress.SolriNex.Common.DemandResult result = DevExpress.SolriNex.Core.SolriNex.LoaderEngine.DemandService(ExtensionName);
					// DemandResult is tested as flags, so a result that combines Failed with other
					// bits still counts as a failure.
					if ((result & DevExpress.SolriNex.Common.DemandResult.Failed) == DevExpress.SolriNex.Common.DemandResult.Failed)
						DevExpress.SolriNex.Diagnostics.Core.Log.SendErrorWithStackTrace("Attempt to demand StatusBarServices has failed.");
				}
				return _Engine;
			}
			set
			{
				// A set engine cannot be replaced by another, but assigning null clears it so a
				// new one can be set.
				if (_Engine != null && value != null)
					throw new InvalidOperationException("StatusBarServices.Engine is already set.");
				_Engine = value;
			}
		}

		protected internal override string Name
		{
			get { return ExtensionName; }
		}
	}
}
