/*
 * Maps syntax elements to the declaration object each one refers to, and answers the reverse
 * question by scanning all entries for a given declaration. Add overwrites an existing mapping, so
 * an element has at most one declaration.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    public class DeclarationCache {
        public DeclarationCache() {
            _Cache = new Dictionary<LanguageElement , object>();
        }

        private Dictionary<LanguageElement, object> _Cache;

        /// <summary>
        /// Null elements are ignored rather than stored, since a dictionary key cannot be null.
        /// </summary>
        public void Add(LanguageElement element, object declaration) {
            if(element == null)
                return;

            if (_Cache.ContainsKey(element)) {
                _Cache[element] = declaration;
                return;
            }

            _Cache.Add(element, declaration);
        }

        public void Clear() { _Cache.Clear(); }

        /// <summary>
        /// Returns null both for unknown elements and for elements mapped to null.
        /// </summary>
        public object GetDeclaration(LanguageElement expression) {
            if (!_Cache.ContainsKey(expression))
                return null;

            return _Cache[expression];
        }

        /// <summary>
        /// The reverse lookup is linear in the cache size and compares declarations by reference.
        /// It returns null rather than an empty list when nothing matches, so callers must check
        /// for null.
        /// </summary>
        public ExpressionList GetReferences(object declaration) {
            if (declaration == null)
                return null;

            ExpressionList list = new ExpressionList();
            foreach (KeyValuePair<LanguageElement, object> current in _Cache)
                if (current.Value == declaration)
                    list.Add(current.Key as ElementReferenceExpression);

            if (list.Count > 0)
                return list;

            return null;
        }

        public ExpressionList GetAllReferences(Expression reference) {
            if (reference == null)
                return null;

            object d = GetDeclaration(reference);
            ExpressionList list = GetReferences(d);
            return list;
        }

        public IEnumerable<LanguageElement> Keys { get { return _Cache.Keys; } }
        public int Count { get { return _Cache.Count; } }
    }
}
