/*
 * Declares an internal class that has only an empty constructor.
 */
using DevExpress.Web.ASPxClasses;
namespace DevExpress.XtraDashboard.Web {
	class ResFinder {
	    public ResFinder() {
		}
	}
}
