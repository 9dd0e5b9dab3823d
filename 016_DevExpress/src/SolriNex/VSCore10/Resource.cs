/*
 * Gives strongly typed access to resources embedded in this assembly under the name
 * "DevExpress.SolriNex.VSCore10.Resource", exposing two bitmaps looked up through one shared
 * ResourceManager with an optional culture override.
 */
using System.Diagnostics;
using System.Reflection;
using System.Resources;

namespace DevExpress.SolriNex.VSCore10 {
	[DebuggerNonUserCode()]
	[global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
	[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
	internal class Resource {

		private static global::System.Resources.ResourceManager resourceMan;

		private static global::System.Globalization.CultureInfo resourceCulture;

		[global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		internal Resource() {
		}

		[global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static global::System.Resources.ResourceManager ResourceManager {
			get {
				// Built on first access without locking; concurrent first reads may each create a
				// manager, and the last assignment is kept.
				if (object.ReferenceEquals(resourceMan, null)) {
					global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("DevExpress.SolriNex.VSCore10.Resource", typeof(Resource).Assembly);
					resourceMan = temp;
				}
				return resourceMan;
			}
		}

		[global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static global::System.Globalization.CultureInfo Culture {
			get {
				// Null by default, in which case ResourceManager uses the current UI culture.
				return resourceCulture;
			}
			set {
				resourceCulture = value;
			}
		}

		/// <summary>
		///   Looks up a localized resource of type System.Drawing.Bitmap
		/// </summary>
		internal static System.Drawing.Bitmap EnableButtonDark {
			get {
				// GetObject returns null for a missing name, and the cast then yields null rather
				// than throwing.
				object obj = ResourceManager.GetObject("EnableButtonDark", resourceCulture);
				return ((System.Drawing.Bitmap)(obj));
			}
		}

		internal static System.Drawing.Bitmap EnabledButton {
			get {
				object obj = ResourceManager.GetObject("EnabledButton", resourceCulture);
				return ((System.Drawing.Bitmap)(obj));
			}
		}
	}
}
