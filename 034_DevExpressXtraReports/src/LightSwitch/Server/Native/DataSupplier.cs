using System.Collections.Generic;
using System.Linq;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Threading;
using Microsoft.LightSwitch.Server;
using Microsoft.LightSwitch.Details;
using DevExpress.Data.Browsing;
using System.Collections.ObjectModel;
using DevExpress.XtraReports.Parameters;
using System.Collections;
#if !SL
using System.Data;
#endif

namespace DevExpress.XtraReports.LightSwitch.Server.Native {
	public static class DataSupplier {
		public static void FillDataSource(object sender, FillDataSourceEventArgs e) {
			object dataSource = GetDataSource(e.DataSourceName, e.CollectionName, e.IsQuery, e.Parameters);
			var executableWithResult = dataSource as IExecutableWithResult;
			if(executableWithResult != null) {
				executableWithResult.Execute();
				dataSource = executableWithResult.Result;

			}
			IList list = FakedListCreator.CreateFakedList(dataSource);
			e.List = list;
		}
		static object GetDataSource(string dataSourceName, string collectionName, bool isQuery, ReadOnlyCollection<Parameter> parameters) {
			var ws = DataWorkspaceProvider.Current;
			var collection = ws.GetProperty<IDataWorkspace, IDataService>(x => x.Details.Properties, dataSourceName);
			if(!isQuery) {
				return collection.GetProperty<IDataService, object>(x => x.Details.Properties, collectionName);
			}
			var method = collection.GetType().GetMethod(collectionName);
			object[] methodParameters = parameters.Select(p => p.Value).ToArray();
			object result = method.Invoke(collection, methodParameters);
			if(result is IEnumerable)
				return result;
			return new object[] { result };
		}
	}
}
