/*
 * Disposable contract that also reports whether the object is being destroyed.
 */
using System;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Controls {
	public interface IDisposableEx : IDisposable {
		bool Destroying { get;}
	}
}
