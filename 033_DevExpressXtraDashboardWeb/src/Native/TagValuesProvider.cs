/*
 * Builds a row's tag from the listed data members: null when there is nothing, the value itself
 * when there is one member, and the list of values in member order otherwise.
 */
using System.Collections.Generic;

namespace DevExpress.XtraDashboard.Web.Native {
    public static class TagValuesProvider {
        public static object GetTagValue(DevExpress.Data.ListSourceDataController listSource, string[] tagDataMembers, int rowIndex) {
            // A null member array gives null. An empty array also ends up as null, through the
            // empty-list check below.
            if(tagDataMembers == null) {
                return null;
            }
            List<object> list = new List<object>();
            foreach (var tagDataMember in tagDataMembers) {
                list.Add(listSource.GetRowValue(rowIndex, tagDataMember));
            }
            return GetTagValue(list);
        }
        public static object GetTagValue(System.Collections.IList values) {
            // For example {7} gives 7 and {7, "a"} gives the two-element list itself.
            if(values == null || values.Count == 0) {
                return null;
            }
            if (values.Count == 1) {
                return values[0];
            }
            return values;
        }
    }
}
