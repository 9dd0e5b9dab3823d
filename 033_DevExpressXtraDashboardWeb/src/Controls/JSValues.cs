/*
 * Builds nested client option objects from dotted paths. A key such as "scale.startValue" is
 * stored under a child JSValues named "scale", and any missing levels are created on write. ToJSON
 * first prunes children that ended up empty and then serializes the tree with HtmlConvertor. The
 * explicit IDictionary and ICollection members pass straight through to the top-level dictionary
 * and use raw keys with no path splitting.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Web.ASPxClasses.Internal;

namespace DevExpress.XtraDashboard.Web.Controls {
    public class JSValues : IDictionary, ICollection, IEnumerable {
        Dictionary<string, object> values;
        public JSValues() {
            this.values = new Dictionary<string, object>();
        }
        protected Dictionary<string, object> Values { get { return values; } }
        public object this[string propertyName] {
            get { return GetValue(propertyName); }
            set { SetValue(propertyName, value); }
        }
        /// <summary>
        /// A missing path and a stored null both come back as null; HasValue tells the two apart.
        /// </summary>
        public object GetValue(string propertyName) {
            JSValues values = GetJSValues(propertyName, false);
            if(values == null) return null;
            return values.GetValueCore(GetLastPropertyName(propertyName));
        }
        /// <summary>
        /// Creates missing levels. A level that holds a plain value is replaced by a new JSValues,
        /// so after this["a"] = 1 and this["a.b"] = 2 the key "a" holds {b: 2}.
        /// </summary>
        public void SetValue(string propertyName, object value) {
            JSValues values = GetJSValues(propertyName, true);
            values.SetValueCore(GetLastPropertyName(propertyName), value);
        }
        /// <summary>
        /// A missing parent level, or one that holds a plain value, means the path has no value;
        /// nothing is created or replaced.
        /// </summary>
        public bool HasValue(string propertyName) {
            JSValues values = GetJSValues(propertyName, false);
            if(values == null) return false;
            return values.HasValueCore(GetLastPropertyName(propertyName));
        }
        /// <summary>
        /// Like HasValue, this leaves missing or plain parent levels as they are.
        /// </summary>
        public void RemoveValue(string propertyName) {
            JSValues values = GetJSValues(propertyName, false);
            if(values != null)
                values.RemoveValueCore(GetLastPropertyName(propertyName));
        }
        /// <summary>
        /// Drops every top-level entry, and with them all nested levels.
        /// </summary>
        public void Clear() {
            Values.Clear();
        }
        /// <summary>
        /// This changes the object, because empty nested levels are removed before serializing.
        /// </summary>
        public string ToJSON() {
            RemoveEmptyValues();
            return HtmlConvertor.ToJSON(this);
        }
        public override string ToString() {
            return ToJSON();
        }
        protected bool IsEmptyCore() {
            return Values.Count == 0;
        }
        /// <summary>
        /// Walks every segment except the last. For "margin.top" it visits only "margin"; a path
        /// with no dot returns this. Without createSubProperties it returns null at the first level
        /// that is missing or not a JSValues.
        /// </summary>
        protected JSValues GetJSValues(string propertyName, bool createSubProperties) {
            string[] properties = propertyName.Split('.');
            JSValues values = this;
            for(int i = 0; i < properties.Length - 1; i++) {
                string subValueName = properties[i];
                JSValues subValues = values.GetValueCore(subValueName) as JSValues;
                if(subValues == null && createSubProperties) {
                    subValues = new JSValues();
                    values.SetValueCore(subValueName, subValues);
                }
                if(subValues == null)
                    return null;
                values = subValues;
            }
            return values;
        }
        /// <summary>
        /// The final segment names the key inside the returned level, for example "c" from "a.b.c".
        /// </summary>
        protected string GetLastPropertyName(string propertyName) {
            string[] properties = propertyName.Split('.');
            return properties.Last();
        }
        protected object GetValueCore(string propertyName) {
            if(HasValueCore(propertyName)) return Values[propertyName];
            return null;
        }
        protected void SetValueCore(string propertyName, object value) {
            Values[propertyName] = value;
        }
        protected bool HasValueCore(string propertyName) {
            return Values.ContainsKey(propertyName);
        }
        protected void RemoveValueCore(string propertyName) {
            if(HasValueCore(propertyName))
                Values.Remove(propertyName);
        }
        /// <summary>
        /// Works depth-first, so a child that holds only empty children becomes empty and is
        /// removed too. Keys are collected first and removed afterwards because the dictionary
        /// cannot change while it is enumerated. Null values and this object itself are never
        /// removed.
        /// </summary>
        protected void RemoveEmptyValues() {
            List<string> removedValues = new List<string>();
            foreach(KeyValuePair<string, object> valuePair in Values) {
                JSValues jsValues = valuePair.Value as JSValues;
                if(jsValues != null) {
                    jsValues.RemoveEmptyValues();
                    if(jsValues.IsEmptyCore())
                        removedValues.Add(valuePair.Key);
                }
            }
            foreach(string name in removedValues)
                RemoveValueCore(name);
        }
        #region IDictionary
        /// <summary>
        /// The interface members below see only the top level, so a dotted key passed through
        /// IDictionary is stored as one literal key.
        /// </summary>
        IDictionary IValues { get { return Values; } }
        ICollection IColValues { get { return Values; } }

        void IDictionary.Add(object key, object value) { IValues.Add(key, value); }
        void IDictionary.Clear() { IValues.Clear(); }
        bool IDictionary.Contains(object key) { return IValues.Contains(key); }
        IDictionaryEnumerator IDictionary.GetEnumerator() { return IValues.GetEnumerator(); }
        bool IDictionary.IsFixedSize { get { return IValues.IsFixedSize; } }
        bool IDictionary.IsReadOnly { get { return IValues.IsReadOnly; } }
        ICollection IDictionary.Keys { get { return IValues.Keys; } }
        void IDictionary.Remove(object key) { IValues.Remove(key); }
        ICollection IDictionary.Values { get { return IValues.Values; } }
        object IDictionary.this[object key] {
            get { return IValues[key]; }
            set { IValues[key] = value; }
        }

        void ICollection.CopyTo(Array array, int index) { IColValues.CopyTo(array, index); }
        int ICollection.Count { get { return IColValues.Count; } }
        bool ICollection.IsSynchronized { get { return IColValues.IsSynchronized; } }
        object ICollection.SyncRoot { get { return IColValues.SyncRoot; } }

        /// <summary>
        /// Enumerates the inner Dictionary, whose items are KeyValuePair entries, whereas
        /// IDictionary.GetEnumerator yields DictionaryEntry items.
        /// </summary>
        IEnumerator IEnumerable.GetEnumerator() { return ((IEnumerable)Values).GetEnumerator(); }
        #endregion
    }
}
