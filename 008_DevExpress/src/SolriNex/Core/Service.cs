/*
 * Abstract base for services: each explicit IService member forwards to a protected internal
 * virtual, so subclasses override only the hooks they need, which do nothing by default, while
 * Name must always be supplied.
 */
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
	[EditorBrowsable(EditorBrowsableState.Never)]
	public abstract class Service : IService
	{
		protected internal virtual void InitializeService(InitializeCause cause)
		{
		}
		protected internal virtual void FinalizeService(FinalizeCause cause) { }

		protected internal abstract string Name { get; }
		#region IService Members

		void IService.InitializeService(InitializeCause cause)
		{
			this.InitializeService(cause);
		}

		void IService.FinalizeService(FinalizeCause cause)
		{
			this.FinalizeService(cause);
		}

		void IService.LoaderEngineRegistered()
		{
			this.LoaderEngineRegistered();
		}

		string IService.Name
		{
			get { return this.Name; }
		}

		#endregion

		protected internal virtual void LoaderEngineRegistered()
		{
		}
	}
}
