// Stand-in for WPF's PresentationFramework (not in Mono) at run time: no WPF application runs here.
using System.Windows.Threading;

namespace System.Windows {
    public class Application : DispatcherObject {
        public static Application Current {
            get { return null; }
        }
    }
}
