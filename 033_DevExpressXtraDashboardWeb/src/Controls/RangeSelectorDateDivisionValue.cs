/*
 * Time units a range selector can divide a date scale by, from minute to year.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
    public enum RangeSelectorDateDivisionValue {
        Minute,
        Hour,
        Day,
        Month,
        Quater,
        Year
    }
}
