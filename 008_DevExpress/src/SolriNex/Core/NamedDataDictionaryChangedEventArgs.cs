/*
 * Event data listing the items added and removed by one change; internal code fills both lists
 * item by item, and handlers read them through the two properties.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core {
    public class NamedDataDictionaryChangedEventArgs<TDataType> : EventArgs {
        private List<TDataType> _AddedItems;
        private List<TDataType> _RemovedItems;

        public NamedDataDictionaryChangedEventArgs() {
            _AddedItems = new List<TDataType>();
            _RemovedItems = new List<TDataType>();
        }

        internal void AddAdornment(TDataType item) {
            // Null items are dropped; for a non-nullable value type the check always passes, so
            // every item is kept.
            if(item != null)
                _AddedItems.Add(item);
        }

        internal void RemoveAdornment(TDataType item) {
            if(item != null)
                _RemovedItems.Add(item);
        }

        /// <summary>
        /// Returns the live list, so later additions show up here.
        /// </summary>
        public IEnumerable<TDataType> AddedItems {
            get { return _AddedItems; }
        }

        public IEnumerable<TDataType> RemovedItems {
            get { return _RemovedItems; }
        }
    }
}
