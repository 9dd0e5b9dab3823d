/*
 * Connects the adornment system to editor events for the GDI text view. The constructor registers
 * four decorator creators with the shared adornments service and subscribes to scroll, view
 * activation, pre-text-change and mapping-change events. Scroll events are coalesced through a 25
 * ms Windows Forms timer that remembers one pending view in _View. The other events cancel
 * anything pending and act on their view at once. Clear detaches the events and disposes the
 * timer.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.SolriNex.PlugInCore;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Core.Services;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;
using DevExpress.ZenmeRix.Win32;
using M=System.Threading;
using Timer = System.Windows.Forms.Timer;

using Point = System.Drawing.Point;
using Rectangle = System.Drawing.Rectangle;
using Size = System.Drawing.Size;



namespace DevExpress.ZenmeRix.Gdi.Adornments
{
    #region GdiAdornmentEngine
    internal class GdiAdornmentEngine : IAdornmentsEngine
    {
        private AdornmentFactory _AdornmentFactory;
        private GdiBindingManager _BindingManager;
        /// <summary>
        /// One-shot debounce timer: each tick stops it before doing any work, so it only runs while
        /// a scroll update is pending.
        /// </summary>
        private Timer _AdornmentsUpdateTimer;
        /// <summary>
        /// View waiting for the next tick. It is cleared after each tick and whenever an immediate
        /// event replaces the pending scroll update.
        /// </summary>
        private TextView _View;

        #region Constructors and Destructors
        public GdiAdornmentEngine()
        {
            _AdornmentFactory = new AdornmentFactory();
            _BindingManager = new GdiBindingManager();

            _AdornmentsUpdateTimer = new Timer();
            // While the timer runs, ProcessUpdateTimer ignores new events, so the tick fires 25 ms
            // after the first scroll of a burst, not the last.
            _AdornmentsUpdateTimer.Interval = 25;
            _AdornmentsUpdateTimer.Stop();

            // Each delegate builds a fresh decorator for the host it is given; the shared service
            // receives one creator per decorator kind.
            DevExpress.SolriNex.Core.SolriNex.Adornments.RegisterAdornmentDecoratorCreator(delegate(DocumentAdornmentsHost host) { return new LanguageElementAdornmentDecorator(host); });
            DevExpress.SolriNex.Core.SolriNex.Adornments.RegisterAdornmentDecoratorCreator(delegate(DocumentAdornmentsHost host) { return new RegionDirectiveAdormentDecorator(host); });
            DevExpress.SolriNex.Core.SolriNex.Adornments.RegisterAdornmentDecoratorCreator(delegate(DocumentAdornmentsHost host) { return new CodeIssueAdornmentDecorator(host); });
            DevExpress.SolriNex.Core.SolriNex.Adornments.RegisterAdornmentDecoratorCreator(delegate(DocumentAdornmentsHost host) { return new EditorAdornmentDecorator(host); });


            // Each handler is attached as a new delegate instance. Clear removes it with an equal
            // new instance, which works because delegate equality compares target and method.
            EventNexus.EditorScrolled += new EditorScrolledEventHandler(ehEditorScrolled);
            EventNexus.TextViewActivated += new TextViewHandler(ehTextViewActivated);
            EventNexus.PreTextChanged += new TextChangedEventHandler(ehPreTextChanged);
            EventNexus.EditorMappingChanged += new EditorMappingChangedEventHandler(ehEditorMappingChanged);

            _AdornmentsUpdateTimer.Tick += new EventHandler(ehAdornmentsUpdateTimerTick);
        }
        #endregion

        #region Event handlers
        private void ehAdornmentsUpdateTimerTick(object sender, EventArgs e)
        {
            try
            {
                // Stopping first makes the timer one-shot. The view is checked for disposal
                // because it may have closed during the 25 ms wait.
                StopTimer();
                if( _View != null && !_View.IsDisposed && !_View.IsDisposing )
                    ProcessDecorators(_View);
                _View = null;
            }
            catch( Exception x )
            {
                // Exceptions are logged, not rethrown, so nothing escapes from the Tick handler
                // into the UI message loop.
                Log.SendException(x);
            }
        }

        /// <summary>
        /// Re-runs the document's decorators for one view. A null view, or a view without a
        /// document, is ignored.
        /// </summary>
        private void ProcessDecorators(TextView view)
        {
            if (view == null) 
                return;
            var td = view.TextDocument;
            if( td != null )
                td.ProcessDecoratorsForView(view);
        }

        /// <summary>
        /// Unlike ProcessDecorators, this asks the document to update all its adornments; the view
        /// is only used to reach the document.
        /// </summary>
        private void UpdateAdornments(TextView view)
        {
            if (view == null) 
                return;
            var td = view.TextDocument;
            if( td != null )
                td.UpdateAdornments();
        }

        private void ehEditorScrolled(EditorScrolledEventArgs ea)
        {
            // Update adornments with timer
            ProcessUpdateTimer(ea.TextView);
        }

        /// <summary>
        /// A new view is dropped while a tick is pending, so the first scrolled view in a burst
        /// wins. Example: scrolls at 0, 10 and 20 ms give one tick at about 25 ms, for the view
        /// from 0 ms.
        /// </summary>
        private void ProcessUpdateTimer(TextView view)
        {
            if (_AdornmentsUpdateTimer.Enabled) 
                return;
            StopTimer();
            _View = view;
            StartTimer();
        }

        /// <summary>
        /// A mapping change cancels any pending scroll update and refreshes adornments immediately.
        /// </summary>
        private void ehEditorMappingChanged(EditorMappingChangedEventArgs ea)
        { 
            StopTimer();
            _View = null;
            UpdateAdornments(ea.TextView);
        }

        private void ehTextViewActivated(TextViewEventArgs ea)
        {
            StopTimer();
            _View = null;
            ProcessDecorators(ea.TextView);
        }

        /// <summary>
        /// Only deletions spanning more than one line trigger an immediate pass. A Height of 0 or 1
        /// returns early and leaves any pending timer running.
        /// </summary>
        private void ehPreTextChanged(TextChangedEventArgs ea)
        {
            if (ea.Deletion.Height <= 1)
                return;   

            StopTimer();
            _View = null;
            ProcessDecorators(ea.TextDocument.ActiveView);
        }
        #endregion

        #region IAdornmentsEngine Members
        /// <summary>
        /// Reverses the constructor: detaches the four editor events, then stops, unhooks and
        /// disposes the timer, and drops any pending view.
        /// </summary>
        public void Clear()
        {
            EventNexus.EditorScrolled -= new EditorScrolledEventHandler(ehEditorScrolled);
            EventNexus.TextViewActivated -= new TextViewHandler(ehTextViewActivated);
            EventNexus.PreTextChanged -= new TextChangedEventHandler(ehPreTextChanged);
            EventNexus.EditorMappingChanged -= new EditorMappingChangedEventHandler(ehEditorMappingChanged);

            StopTimer();
            _AdornmentsUpdateTimer.Tick -= new EventHandler(ehAdornmentsUpdateTimerTick);
            _AdornmentsUpdateTimer.Dispose();
            _AdornmentsUpdateTimer = null;
            _View = null;
        }

        public void Update()
        {
        }

        public void Update(IAdornmentsHolder holder)
        {
        }

        /// <summary>
        /// The colour comes from the global settings; the view argument is not used.
        /// </summary>
        public object GetSelectedTextBackgroundColor(TextView view)
        {
            return DevExpress.SolriNex.Core.SolriNex.VSSettings.SelectedText.BackgroundColor;
        }

        public AdornmentFactory AdornmentFactory
        {
            get { return _AdornmentFactory; }
        }

        public BindingManager BindingManager
        {
            get { return _BindingManager; }
        }
        #endregion

        #region private funcs
        private void StopTimer()
        {
            _AdornmentsUpdateTimer.Stop();
        }

        private void StartTimer()
        {
            _AdornmentsUpdateTimer.Start();
        }
        #endregion
    }
    #endregion
}
