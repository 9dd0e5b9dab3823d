/*
 * Event data carrying the current language element and a stop flag that a handler can set; both
 * are reset whenever values are set or cleared.
 */
namespace DevExpress.SolriNex.Core {
	using System;
	using DevExpress.SolriNex.StructuralParser;

	public class NodeIterationEventArgs : EventArgs {
		private LanguageElement _LanguageElement;
		private bool _StopIteration;

		public NodeIterationEventArgs() {
			ClearValues();
		}
		public NodeIterationEventArgs(LanguageElement element) {
			SetValues(element);
		}
		protected internal virtual void ClearValues() {
			_StopIteration = false;
			_LanguageElement = null;
		}
		/// <summary>
		/// Also clears the stop flag, so a newly set element starts with StopIteration false.
		/// </summary>
		protected internal virtual void SetValues(LanguageElement element) {
			_LanguageElement = element;
			_StopIteration = false;
		}
		/// <summary>
		/// Unlike SetValues, this leaves the stop flag unchanged.
		/// </summary>
		protected internal virtual void SetLanguageElement(LanguageElement value) {
			_LanguageElement = value;
		}
		protected internal virtual void SetStopIteration(bool value) {
			_StopIteration = value;
		}
		public virtual bool StopIteration {
			get { return _StopIteration; }
			// Writes go through the virtual SetStopIteration, so a subclass override sees every
			// change.
			set { SetStopIteration(value); }
		}
		public LanguageElement LanguageElement {
			get { return _LanguageElement; }
		}
	}
}
