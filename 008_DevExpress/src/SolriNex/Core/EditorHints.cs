// The editor hints: a hint container (a tile, a control) shows its hint through the one hint manager, which keeps
// the hint on screen and closes it when another is shown.
using System;
using System.Drawing;

namespace DevExpress.SolriNex.Core {
	/// <summary>What shows a hint: it opens and closes it, and tells where the hint and its target lie.</summary>
	public interface IEditorHintContainer {
		/// <summary>Opens the hint; false when there is nothing to show.</summary>
		bool ShowHint();
		void CloseHint();
		bool HintIsActive { get; }
		Rectangle HintBounds { get; }
		object HintTarget { get; }
		Rectangle HintTargetBounds { get; }
		double HintOpacity { get; set; }
		bool CursorTrackingEnabled { get; }
		bool ExtendAvailabilityBoundsToTarget { get; }
		bool ExtendAvailabilityBoundsToCursor { get; }
		bool HasDelayIntervalBeforeClose { get; }
		/// <summary>Milliseconds the hint stays after the cursor leaves it.</summary>
		int DelayIntervalBeforeClose { get; }
		event EventHandler HintLocationChanged;
	}

	/// <summary>Keeps the one hint on screen: showing one closes the one before, as the show options allow.</summary>
	public class EditorHintManager {
		static readonly EditorHintManager _Instance = new EditorHintManager();
		IEditorHintContainer _ActiveContainer;
		object _ActiveTarget;
		public static EditorHintManager Instance { get { return _Instance; } }
		public bool HintIsActive { get { return _ActiveContainer != null && _ActiveContainer.HintIsActive; } }
		/// <summary>Shows the container's hint unless the options keep the hint on screen; true when it was shown.</summary>
		public bool ShowHint(IEditorHintContainer container, EditorHintShowOptions options) {
			if (container == null)
				return false;
			bool active = HintIsActive;
			switch (options) {
				case EditorHintShowOptions.NoEditorHintActive:
					if (active)
						return false;
					break;
				case EditorHintShowOptions.ContainerChanged:
					if (active && _ActiveContainer == container)
						return false;
					break;
				case EditorHintShowOptions.HintTargetChanged:
					if (active && _ActiveContainer == container && Equals(_ActiveTarget, container.HintTarget))
						return false;
					break;
			}
			if (_ActiveContainer != null && _ActiveContainer != container)
				CloseHint();
			if (!container.ShowHint())
				return false;
			_ActiveContainer = container;
			_ActiveTarget = container.HintTarget;
			return true;
		}
		public void CloseHint() {
			IEditorHintContainer container = _ActiveContainer;
			_ActiveContainer = null;
			_ActiveTarget = null;
			if (container != null)
				container.CloseHint();
		}
	}
}
