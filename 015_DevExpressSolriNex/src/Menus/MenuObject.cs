/*
 * Base class for menu objects that register with the shared menu manager when Initialize is called
 * and unregister on Dispose. Dispose skips removal unless the manager is Initialized, because
 * Manager.Menus would otherwise throw.
 */
using System;

using DevExpress.SolriNex.VSCore;
using DevExpress.SolriNex.Menus;

namespace DevExpress.SolriNex.Menus
{
	public abstract class MenuObject : IDisposable
	{
		protected void Initialize()
		{
            Manager.Menus.AddObject(this);
		}
		void IDisposable.Dispose()
		{
			if(Manager.Initialized)
                Manager.Menus.RemoveObject(this);
		}
		protected internal abstract void CleanUp();
		protected internal abstract bool IsAlive{get;}
	}
}
