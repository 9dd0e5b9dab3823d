/*
 * Event data carrying one initialization string, set only by internal code and read-only
 * afterwards.
 */
using System;

namespace DevExpress.SolriNex.Core {
  public class CustomInitializationEventArgs: EventArgs {
    private string _InitStr;
    internal CustomInitializationEventArgs(string initStr) {
      _InitStr = initStr;
    }
    public string InitStr {
      get { return _InitStr; }
    }
  }
}
