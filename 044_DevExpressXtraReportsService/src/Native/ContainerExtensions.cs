/*
 * Empties a container by removing components from the last index to the first, so each removal
 * leaves the lower indices still to visit unchanged.
 */
using System.ComponentModel;

namespace DevExpress.XtraReports.Service.Native {
	public static class ContainerExtensions {
		public static void RemoveAll(this IContainer container) {
			for (int i = container.Components.Count - 1; i >= 0; i--) {
				container.Remove(container.Components[i]);
			}
		}
	}
}
