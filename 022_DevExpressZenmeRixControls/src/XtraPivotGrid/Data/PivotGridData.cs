/*
 * Declares the owner contract through which pivot grid data reports changes, with the changed
 * objects passed as an array. It also declares InvokeDelegate, an internal parameterless delegate
 * type.
 */
using System.Linq.Expressions;
using DevExpress.ZenmeRix.Controls.Data;
using DevExpress.ZenmeRix.Controls.Data.Extensions;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.Data.Helpers;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.Utils.DataAccess;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using System.Resources;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo.Tree;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Chart;
using System.Data.SqlTypes;
using System.Runtime.CompilerServices;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Services;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data.Implementation.Sql;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data {
	public interface IPivotGridDataOwner {
		/// <summary>
		/// Changed objects arrive as one array, so a single call can report several of them
		/// together.
		/// </summary>
		void FireChanged(object[] changedObjects);
	}
	delegate void InvokeDelegate();
}
