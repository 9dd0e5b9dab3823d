// Stand-in of the framework's utility classes (DevExpress.ZenmeRix.Controls.Utils and below): options base,
// licence-provider base, serialization and description attributes, the item collection.
using System;
using System.Collections;
using System.ComponentModel;
namespace DevExpress.ZenmeRix.Controls {
	[AttributeUsage(AttributeTargets.All)]
	public class DXDescriptionAttribute : DescriptionAttribute {
		public DXDescriptionAttribute(string key) : base(key) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils {
	public interface ICollectionItem {
		string ItemName { get; }
		Collection Collection { get; }
		void SetCollection(Collection newCollection);
	}
	public class Collection : CollectionBase {
		public int Add(ICollectionItem item) {
			int index = List.Add(item);
			item.SetCollection(this);
			return index;
		}
		public void Remove(ICollectionItem item) {
			if(!List.Contains(item)) return;
			List.Remove(item);
			if(item.Collection == this) item.SetCollection(null);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Controls {
	public delegate void BaseOptionChangedEventHandler(object sender, BaseOptionChangedEventArgs e);
	public class BaseOptionChangedEventArgs : EventArgs {
		public BaseOptionChangedEventArgs() : this(string.Empty, null, null) { }
		public BaseOptionChangedEventArgs(string name, object oldValue, object newValue) {
			Name = name;
			OldValue = oldValue;
			NewValue = newValue;
		}
		public string Name { get; private set; }
		public object OldValue { get; private set; }
		public object NewValue { get; set; }
	}
	public class BaseOptions {
		int lockUpdate;
		protected event BaseOptionChangedEventHandler ChangedCore;
		public virtual void Assign(BaseOptions options) { }
		public virtual void BeginUpdate() { lockUpdate++; }
		// Closing the outermost update reports one change for all that happened inside it.
		public virtual void EndUpdate() {
			if(--lockUpdate == 0) OnChanged(new BaseOptionChangedEventArgs());
		}
		public bool IsLockUpdate { get { return lockUpdate != 0; } }
		protected virtual void OnChanged(BaseOptionChangedEventArgs e) {
			if(IsLockUpdate) return;
			if(ChangedCore != null) ChangedCore(this, e);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.About {
	public enum ProductKind { XtraNavBar, DXperienceEnterprise }
	// The framework's licence-provider base: it never finds a licence.
	public abstract class DXLicenseProvider : LicenseProvider {
		protected abstract ProductKind Kind { get; }
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
			if(allowExceptions) throw new LicenseException(type, instance, "No licence for " + Kind + " was found.");
			return null;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Serializing {
	public enum XtraSerializationVisibility { Hidden, Visible, Content, Collection, Reference, SimpleCollection, NameCollection }
	[Flags]
	public enum XtraSerializationFlags { None = 0, DefaultValue = 1, Cloneable = 2, AutoScaleX = 4, AutoScaleY = 8 }
	[AttributeUsage(AttributeTargets.Property)]
	public class XtraSerializablePropertyAttribute : Attribute {
		public XtraSerializablePropertyAttribute() : this(XtraSerializationVisibility.Visible) { }
		public XtraSerializablePropertyAttribute(XtraSerializationVisibility visibility) : this(visibility, XtraSerializationFlags.None) { }
		public XtraSerializablePropertyAttribute(XtraSerializationVisibility visibility, XtraSerializationFlags flags) { Visibility = visibility; Flags = flags; }
		public XtraSerializationVisibility Visibility { get; private set; }
		public XtraSerializationFlags Flags { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Accessibility {
	class NamespacePlaceholder { }
}
namespace DevExpress.Skins {
	class NamespacePlaceholder { }
}
namespace DevExpress.Data {
	class NamespacePlaceholder { }
}
