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
		/// <summary>A control on the bar that runs the host's command; a host version's manager creates it (none here).</summary>
		public virtual IMenuControl CreatvalteVelForCommand(EnvDTE.Command command, MenuBar bar, int index) {
			return null;
		}
		/// <summary>
		/// Cleans up every registered object that is still alive and forgets them all.
		/// </summary>
		protected internal virtual void ShutDown() {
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
	}

	/// <summary>
	/// The manager used when the host version's assembly gives none: it reads no bars.
	/// </summary>
	public class DefaultMenuManager : MenuManager {
		protected internal override void Initialize(EnvDTE.DTE applicationObject) {
		}
	}
}
