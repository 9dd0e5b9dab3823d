/*
 * Maps dashboard file names to generated string ids and builds Dashboard instances from those
 * files on request. Registration and id lookup share syncObject, while reading the file runs
 * outside the lock.
 */
using System;
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using System.IO;
using DevExpress.DashboardCommon.Native;

namespace DevExpress.XtraDashboard.Web.Server {
    public class DashboardRepository : IDashboardCreator {
        private const string DashboardIdName = "dashboard";
        private readonly object syncObject = new object();
        private readonly Dictionary<string, string> records = new Dictionary<string, string>();
        /// <summary>
        /// Returns the existing id when fileName is already registered (exact string comparison);
        /// otherwise it returns the first unused id, so with dashboard0 and dashboard1 taken a new
        /// file gets dashboard2.
        /// </summary>
        public string RegisterDashboard(string fileName) {
            lock (syncObject) {
                foreach (KeyValuePair<string, string> record in records)
                    if (record.Value == fileName)
                        return record.Key;
                int id = 0;
                while (true) {
                    string key = DashboardIdName + id;
                    if (!records.ContainsKey(key)) {
                        records.Add(key, fileName);
                        return key;
                    }
                    id++;

                }
            }
        }

        /// <summary>
        /// An unknown id throws; a missing file or any exception from LoadFromXml yields null
        /// instead of a Dashboard.
        /// </summary>
        Dashboard IDashboardCreator.CreateDashboardInstance(string dashboardId, DashboardState state) {
            string fileName;
            lock (syncObject) {
                if (!records.TryGetValue(dashboardId, out fileName))
                    throw new Exception(string.Format("Dashboard with dashboardId: {0} isn't registered", dashboardId));

            }
            if (!File.Exists(fileName)) return null;
            Dashboard result = new Dashboard();
            try {
                DashboardAccessor.LoadFromXml(result, fileName, state);
            } catch {
                return null;
            }
            return result;
        }
    }
}
