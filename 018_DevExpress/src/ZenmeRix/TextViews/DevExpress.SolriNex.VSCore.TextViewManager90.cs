/*
 * Creates GDI-based text views: each IVsTextView is wrapped in a GdiTextView, Start and Stop
 * switch the shared text view subclasser on and off, and IME composition is reported as never
 * active.
 */
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.ZenmeRix.TextViews
{
    public class TextViewManager90 : TextViewManager
    {
        public override object CreateTextView(IVsTextView view)
        {
            return new DevExpress.ZenmeRix.Gdi.TextViews.GdiTextView(view);
        }

        public override void Start()
        {
            Gdi.TextViews.GdiTextView.StartTextViewSubclasser();
        }

        public override void Stop()
        {
            Gdi.TextViews.GdiTextView.StopTextViewSubclasser();
        }

        public override bool ImeCompositionActive { get { return false; } }
    }
}
