// Stand-in for the ExpressApp persistence base: runs a method and tells whether it threw.
using System;

namespace DevExpress.Persistent.Base {
    public delegate void Method();
    public static class SafeExecutor {
        public static bool TryExecute(Method method) {
            try {
                method();
                return true;
            }
            catch(Exception) {
                return false;
            }
        }
    }
}
