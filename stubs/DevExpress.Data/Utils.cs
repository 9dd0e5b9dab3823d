// Stand-in for the utility library: the licence check (its provider never finds a licence), the localizer base, toolbox attributes.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Utils {
	public static class LicenseUtils {
		// Asks the type's licence provider, as LicenseManager does; with no licence it throws LicenseException.
		public static void ValidateLicense(Type type) {
			LicenseManager.Validate(type);
		}
	}
	[AttributeUsage(AttributeTargets.Class)]
	public class ToolboxTabNameAttribute : Attribute {
		readonly string tabName;
		public ToolboxTabNameAttribute(string tabName) { this.tabName = tabName; }
		public string TabName { get { return tabName; } }
	}
}
namespace DevExpress.Utils.About {
	using System;
	using System.ComponentModel;
	public enum ProductKind { DevExpressRepresentationsWeb }
	// The licence-provider base: it never finds a licence.
	public abstract class DXLicenseProvider : LicenseProvider {
		protected abstract ProductKind Kind { get; }
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
			if(allowExceptions) throw new LicenseException(type, instance, "No licence for " + Kind + " was found.");
			return null;
		}
	}
}
namespace DevExpress.Utils.Localization {
	using System;
	using System.Collections.Generic;
	public delegate XtraLocalizer<T> CreateLocalizerMethod<T>() where T : struct;
	// Hands out the active localizer, made once by its creator.
	public class ActiveLocalizerProvider<T> where T : struct {
		readonly CreateLocalizerMethod<T> creator;
		XtraLocalizer<T> localizer;
		public ActiveLocalizerProvider(CreateLocalizerMethod<T> creator) { this.creator = creator; }
		public virtual XtraLocalizer<T> GetActiveLocalizer() {
			if(localizer == null) localizer = creator();
			return localizer;
		}
		public virtual void SetActiveLocalizer(XtraLocalizer<T> value) { localizer = value; }
	}
	public abstract class XtraLocalizer<T> where T : struct {
		static ActiveLocalizerProvider<T> provider;
		Dictionary<T, string> stringTable;
		public static XtraLocalizer<T> Active {
			get { return provider == null ? null : provider.GetActiveLocalizer(); }
			set { if(provider != null) provider.SetActiveLocalizer(value); }
		}
		protected static void SetActiveLocalizerProvider(ActiveLocalizerProvider<T> value) { provider = value; }
		protected Dictionary<T, string> StringTable {
			get {
				if(stringTable == null) {
					stringTable = new Dictionary<T, string>();
					PopulateStringTable();
				}
				return stringTable;
			}
		}
		protected void AddString(T id, string value) { StringTable[id] = value; }
		public virtual string GetLocalizedString(T id) {
			string result;
			return StringTable.TryGetValue(id, out result) ? result : string.Empty;
		}
		protected abstract void PopulateStringTable();
		public abstract XtraLocalizer<T> CreateResXLocalizer();
	}
}
namespace DevExpress.Utils.Localization.Internal { static class NamespaceMarker { } }
namespace DevExpress.LookAndFeel { static class NamespaceMarker { } }
namespace DevExpress.Data.Utils.ServiceModel { static class NamespaceMarker { } }
namespace DevExpress.Data.Filtering { static class NamespaceMarker { } }
namespace DevExpress.Office.Utils {
	// Marks a control that needs the office core library; it has no members.
	public interface IOfficeCoreReference { }
}
