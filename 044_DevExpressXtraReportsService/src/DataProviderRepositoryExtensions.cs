/*
 * Adds a Register extension that wraps a connection string in a database connection data provider
 * and registers it, with a name and display name, in DataProviderRepository.Current.
 */
using DevExpress.XtraReports.Data;

namespace DevExpress.XtraReports.Service {
    public static class DataProviderRepositoryExtensions {
        public static void Register(this IDataProviderRepository dataProviderRepository, string name, string displayName, string connectionString) {
            DataProviderRepository.Current.Register(name, displayName, DataProviderHelper.CreateDbConnectionDataProvider(connectionString));
        }
    }
}
