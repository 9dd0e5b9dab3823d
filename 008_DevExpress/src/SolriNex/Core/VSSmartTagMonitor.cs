/*
 * Polls an abstract source every 400 ms for the rectangle of the host IDE's own smart tag marker
 * and tells registered listeners whenever it changes. The polling timer starts with the first
 * listener and stops when the last one is removed or Stop is called. Derived classes supply
 * GetVSTickler and may override OnTimerTick to alter what each poll does.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.SolriNex.Core {
    public abstract class VSSmartTagMonitor{
        protected abstract Rect GetVSTickler();
        
        Rect _LastVSSmartTagRect = Rect.Empty;
        List<IVSSmartTagListener> _Listeners;
        TextView _View;
        Timer _Timer;

        public VSSmartTagMonitor(TextView view){
            _View = view;
        }
        protected void StartTimer(){
            if (_Timer == null){
                // A Windows Forms Timer raises Tick on the UI thread, so GetVSTickler and the
                // listener callbacks run there.
                _Timer = new Timer();
                _Timer.Tick += new EventHandler(Timer_Tick);
                _Timer.Interval = 400;
                _Timer.Start();
            }
        }
        protected void StopTimer(){
            if (_Timer == null)
                return;
            _Timer.Stop();
            _Timer.Tick -= new EventHandler(Timer_Tick);
            _Timer.Dispose();
            _Timer = null;
        }
        protected virtual void OnTimerTick(){
            Rect newRect = GetVSTickler();
            SetNewRect(newRect);
        }
        protected void SetNewRect(Rect newRect){
            // Two empty rectangles in a row, or an unchanged rectangle, raise no notification, so
            // listeners hear only about real moves, appearances and disappearances.
            if (_LastVSSmartTagRect.IsEmpty && newRect.IsEmpty)
                return;
            if (_LastVSSmartTagRect == newRect)
                return;
            _LastVSSmartTagRect = newRect;
            foreach (IVSSmartTagListener listener in Listeners)
                listener.VSSmartTagPositionChanged(_LastVSSmartTagRect);
        }
        private void Timer_Tick(object sender, EventArgs e) {
            // Exceptions are logged rather than rethrown so one failed poll leaves the timer
            // running.
            try {
                OnTimerTick();
            } catch (Exception ex) {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendException(ex);
            }
        }

        protected Rect LastVSSmartTagRect{
            get{return _LastVSSmartTagRect;}
            set{_LastVSSmartTagRect = value;}
        }

        public virtual void RegisterListener(IVSSmartTagListener listener){
            if (listener != null)
                Listeners.Add(listener);
            // Checks the count rather than the argument, so registering null still starts the
            // timer when listeners already exist; StartTimer does nothing if one is running.
            if (Listeners.Count > 0)
                StartTimer();
        }
        public virtual void UnRegisterListener(IVSSmartTagListener listener){
            if (listener == null)
                return;
            if (_Listeners == null)
                return;
            if (_Listeners.Contains(listener))
                _Listeners.Remove(listener);
            if (_Listeners.Count == 0)
                StopTimer();
        }

        public virtual Rect GetLastVSSmartTagPosition(){
            return LastVSSmartTagRect;
        }
        public virtual void Stop(){
            StopTimer();
            // Dropping the list does no harm, because the Listeners getter recreates an empty list
            // on its next use.
            _Listeners = null;
        }

        public List<IVSSmartTagListener> Listeners{
            get{
                if (_Listeners == null)
                    _Listeners = new List<IVSSmartTagListener>();
                return _Listeners;
            }
        }

        public TextView View{
            get{return _View;}
            set{_View = value;}
        }
    }
}
