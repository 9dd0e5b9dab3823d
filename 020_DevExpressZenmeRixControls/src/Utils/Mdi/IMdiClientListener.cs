/*
 * Callback contract through which an MDI client reports child controls being added or removed,
 * visibility changes and its own disposal.
 */
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.Utils.Mdi {
    public interface IMdiClientListener {
        void OnControlAdded(Control control);
        void OnControlRemoved(Control control);
        void OnVisibleChanged(bool visible);
        void OnDisposed();
    }
}
