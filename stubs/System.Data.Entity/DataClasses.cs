// Stand-in for Entity Framework 4's entity classes' base (System.Data.Entity; Mono's copy lacks its schema
// resources): the entity attributes, value checks and change reporting that generated entity code calls.
using System.Collections.Generic;

namespace System.Data {
    [Flags]
    public enum EntityState {
        Detached = 1,
        Unchanged = 2,
        Added = 4,
        Deleted = 8,
        Modified = 16
    }
}

namespace System.Data.Objects.DataClasses {
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class EdmEntityTypeAttribute : Attribute {
        public string NamespaceName { get; set; }
        public string Name { get; set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class EdmScalarPropertyAttribute : Attribute {
        public bool EntityKeyProperty { get; set; }
        public bool IsNullable { get; set; }
    }
    [Serializable]
    public abstract class StructuralObject {
        /// <summary>
        /// Neither report raises an event in this stub, unlike Entity Framework, whose
        /// StructuralObject raises PropertyChanging and PropertyChanged; only EntityObject's
        /// override below records the change.
        /// </summary>
        protected virtual void ReportPropertyChanging(string property) {
        }
        protected virtual void ReportPropertyChanged(string property) {
        }
        protected internal static T SetValidValue<T>(T value) {
            return value;
        }
        protected internal static string SetValidValue(string value, bool isNullable) {
            if(value == null && !isNullable)
                throw new ConstraintException("This property cannot be set to a null value.");
            return value;
        }
        protected internal static byte[] SetValidValue(byte[] value, bool isNullable) {
            if(value == null && !isNullable)
                throw new ConstraintException("This property cannot be set to a null value.");
            return value;
        }
    }
    [Serializable]
    public abstract class EntityObject : StructuralObject {
        [NonSerialized]
        internal Objects.ObjectStateEntry Entry;
        public EntityState EntityState {
            get { return Entry == null ? EntityState.Detached : Entry.State; }
        }
        protected override void ReportPropertyChanged(string property) {
            if(Entry != null)
                Entry.SetModified(property);
        }
    }
}
