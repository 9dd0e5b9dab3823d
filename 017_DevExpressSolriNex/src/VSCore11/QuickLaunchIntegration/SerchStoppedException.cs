/*
 * An internal exception type with only a parameterless constructor, carrying no data beyond what
 * the base Exception provides.
 */
using System;
using Microsoft.VisualStudio.Shell.Interop;
using DevExpress.SolriNex.Common;
using Microsoft.VisualStudio.PlatformUI;
using Microsoft.VisualStudio.Shell;

namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    internal class SerchStoppedException : Exception {
        public SerchStoppedException() : base() {
        }
    }
}
