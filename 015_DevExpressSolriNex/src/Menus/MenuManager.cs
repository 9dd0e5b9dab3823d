using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Menus {
	/// <summary>
	/// Registry of the menu objects made over the host's command bars; a host version's assembly supplies
	/// the manager that reads the bars.
	/// </summary>
	public abstract class MenuManager {
		readonly List<MenuObject> _Objects = new List<MenuObject>();

		protected internal abstract void Initialize(EnvDTE.DTE applicationObject);
		/// <summary>The wrapper of a host control by its kind (button, combo box, popup, other).</summary>
		public abstract IMenuControl CreateControl(object ctrl);
		/// <summary>The wrapper of a host bar.</summary>
		public abstract MenuBar GetBar(object bar);
		/// <summary>The wrapper already registered for a host control, else a new one.</summary>
		public abstract IMenuControl GetControl(object ctrl);
		public abstract MenuBarFinder GetMenuBarFinder();
		public abstract MenuBars Bars { get; }
		/// <summary>The host's main menu bar.</summary>
		public MenuBar MainMenuBar {
			get {
				MenuBarFinder finder = GetMenuBarFinder();
				return finder == null ? null : finder.GetMenuBar(VsCommonBar.MainMenu);
			}
		}
		/// <summary>A control on the bar that runs the host's command; a host version's manager creates it (none here).</summary>
		public virtual IMenuControl CreateControlForCommand(EnvDTE.Command command, MenuBar bar, int index) {
			return null;
		}
		protected internal virtual void ShutDown() {
			ClearAll();
		}
		/// <summary>
		/// Cleans up every registered object that is still alive and forgets them all.
		/// </summary>
		public void ClearAll() {
			MenuObject[] objects;
			lock (_Objects) {
				objects = _Objects.ToArray();
				_Objects.Clear();
			}
			foreach (MenuObject menuObject in objects)
				if (menuObject.IsAlive)
					menuObject.CleanUp();
		}
		public void AddObject(MenuObject menuObject) {
			lock (_Objects) {
				if (!_Objects.Contains(menuObject))
					_Objects.Add(menuObject);
			}
		}
		public void RemoveObject(MenuObject menuObject) {
			lock (_Objects)
				_Objects.Remove(menuObject);
		}
		/// <summary>The registered control wrapper of the host control with that InstanceId, or null.</summary>
		protected MenuObject FindObject(int instanceId) {
			lock (_Objects) {
				foreach (MenuObject menuObject in _Objects) {
					MenuControl control = menuObject as MenuControl;
					if (control != null && control.InstanceId == instanceId)
						return control;
				}
			}
			return null;
		}
	}

	/// <summary>
	/// The manager used when the host version's assembly gives none: it reads no bars.
	/// </summary>
	public class DefaultMenuManager : MenuManager {
		protected internal override void Initialize(EnvDTE.DTE applicationObject) {
		}
		public override IMenuControl CreateControl(object ctrl) { return null; }
		public override MenuBar GetBar(object bar) { return null; }
		public override IMenuControl GetControl(object ctrl) { return null; }
		public override MenuBarFinder GetMenuBarFinder() { return null; }
		public override MenuBars Bars { get { return null; } }
	}
}
