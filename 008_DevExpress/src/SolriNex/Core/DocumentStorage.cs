/*
 * Keeps named objects in a HybridDictionary and owns the disposable ones. AttachObject, and the
 * indexer setter that calls it, dispose any object already stored under the same name before
 * storing the new one. Disposing the storage disposes every disposable value and then empties it.
 * RemoveObject hands the object back without disposing it, so the caller then owns it. Enumeration
 * yields the stored values, not the names.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
    public sealed class DocumentStorage : DisposableObject, IEnumerable
    {
        HybridDictionary _Objects;
        internal DocumentStorage()
        {
            _Objects = new HybridDictionary();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Each disposable value is disposed once, then the dictionary is emptied so later
                // lookups return null.
                foreach (object obj in _Objects.Values)
                    if (obj is IDisposable)
                        ((IDisposable)obj).Dispose();
                _Objects.Clear();
            }
        }

        public void AttachObject(string name, object value)
        {
            if (_Objects.Contains(name))
            {
                object obj = _Objects[name];
                if (obj is IDisposable)
                    ((IDisposable)obj).Dispose();
                _Objects.Remove(name);
            }
            _Objects.Add(name, value);
        }

        public bool Contains(string name)
        {
            return _Objects.Contains(name);
        }

        public string[] GetNames()
        {
            string[] result = new string[_Objects.Count];
            _Objects.Keys.CopyTo(result, 0);
            return result;
        }

        public object GetObject(string name)
        {
            return _Objects[name];
        }

        public object[] GetObjects()
        {
            object[] result = new object[_Objects.Count];
            _Objects.Values.CopyTo(result, 0);
            return result;
        }

        public object RemoveObject(string name)
        {
            // A missing name gives null from the HybridDictionary indexer, and Remove then does
            // nothing.
            object result = _Objects[name];
            _Objects.Remove(name);
            return result;
        }

        public int Count
        {
            get
            {
                return _Objects.Count;
            }
        }
        public object this[string name]
        {
            get
            {
                return _Objects[name];
            }
            set
            {
                AttachObject(name, value);
            }
        }

        public IEnumerator GetEnumerator()
        {
            return new DictionaryValueEnumerator(_Objects.GetEnumerator());
        }
    }
}
