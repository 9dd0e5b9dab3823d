/*
 * Keeps a most-recent-first list of colors in the array passed in, using only the first min(array
 * length, capacity) slots. PushColor shifts every used slot one place right, drops the last one
 * and writes the new color at index 0. A snapshot array lets IsDirty report whether any used slot
 * changed since the last ResetDirtyFlag. Count counts non-empty slots, and enumeration yields that
 * many slots starting at index 0.
 */
using System;
using System.Collections;
using System.Drawing;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public class CircularBuffer : IEnumerable {
        int capacity;
        Color[] colors;
        Color[] colorsCore;
        /// <summary>
        /// The caller's array is kept as is and is not copied. The snapshot starts as all
        /// Color.Empty, so IsDirty is true until ResetDirtyFlag runs if any used slot already holds
        /// a color.
        /// </summary>
        public CircularBuffer(Color[] colors, int capacity) {
            this.colors = colors;
            this.capacity = capacity;
            this.colorsCore = new Color[TotalItems];
        }
        public void PushColor(Color color) {
            MoveItemsToRight();
            Colors[0] = color;
        }
        public int Count {
            get {
                return CalcItemsCount();
            }
        }
        protected int CalcItemsCount() {
            int result = 0;
            for(int i = 0; i <= TopBound; i++) {
                Color color = Colors[i];
                if(!color.IsEmpty)
                    result++;
            }
            return result;
        }
        /// <summary>
        /// With 3 used slots [R, G, B], the result is [Empty, R, G]: B is discarded and slot 0 is
        /// left empty for the caller to fill.
        /// </summary>
        protected internal void MoveItemsToRight() {
            Colors[TopBound] = Color.Empty;
            for(int i = TopBound - 1; i >= 0; i--)
                Colors[i + 1] = Colors[i];
            Colors[0] = Color.Empty;
        }
        /// <summary>
        /// An array of length 10 with capacity 8 gives 7. Every loop in the class stops at this
        /// index, so slots past it are never read or written.
        /// </summary>
        public int TopBound {
            get {
                int items = Colors.Length > Capacity ? Capacity : Colors.Length;
                int result = items - 1;
                return result;
            }
        }
        public bool IsDirty {
            get {
                return IsDirtyCore();
            }
        }
        public void ResetDirtyFlag() {
            Array.Copy(Colors, colorsCore, TotalItems);
        }
        /// <summary>
        /// Only slots 0..TopBound are compared, matching the range that ResetDirtyFlag copies into
        /// the snapshot.
        /// </summary>
        protected bool IsDirtyCore() {
            for(int i = 0; i <= TopBound; i++) {
                if(!object.Equals(Colors[i], colorsCore[i])) {
                    return true;
                }
            }
            return false;
        }
        public Color[] Colors { get { return colors; } }
        public int Capacity { get { return capacity; } }
        protected int TotalItems { get { return TopBound + 1; } }
        #region IEnumerable Members
        public IEnumerator GetEnumerator() {
            for(int i = 0; i < Count; i++) {
                yield return Colors[i];
            }
        }
        #endregion
    }
}
