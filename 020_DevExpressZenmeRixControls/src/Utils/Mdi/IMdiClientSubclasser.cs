/*
 * Disposable contract exposing the subclassed MdiClient window and a non-client processing call.
 */
using System;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.Utils.Mdi {
    public interface IMdiClientSubclasser : IDisposable {
        MdiClient ClientWindow { get; }
        void ProcessNC();
    }
}
