/*
 * A set of items stored as the keys of a dictionary whose values are all null. Membership tests,
 * removal and enumeration all work on the dictionary's keys.
 */
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DictionaryBasedHashSet<T> : IEnumerable<T> {
        Dictionary<T, object> _Data;
        public DictionaryBasedHashSet() {
            _Data = new Dictionary<T, object>();
        }

        public DictionaryBasedHashSet(IEnumerable<T> items) {
            _Data = ConvertToDictionary(items);

        }

        static Dictionary<T, object> ConvertToDictionary(IEnumerable<T> elements) {
            Dictionary<T, object> result = new Dictionary<T, object>();
            // Dictionary.Add throws on a repeated item, so input with duplicates fails
            // construction instead of being reduced to unique items.
            foreach(T element in elements) result.Add(element, null);
            return result;
        }

        public void Add(T item) {
            // Adding an item that is already present throws ArgumentException, and a null
            // reference item throws ArgumentNullException.
            _Data.Add(item, null);
        }

        public void Remove(T item) {
            _Data.Remove(item);
        }

        public bool Contains(T item) {
            return _Data.ContainsKey(item);
        }

        public IEnumerator<T> GetEnumerator() {
            return _Data.Keys.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator() {
            return GetEnumerator();
        }
    }
}
