/*
 * Caches duplicate-code data for one project in two tiers: a dictionary in memory keyed by hashed
 * file name, backed by a CacheFileSystem on disk. UpdateCache loads each file from disk when the
 * stored file and settings signatures still match and the file has no unsaved changes in memory.
 * Otherwise it builds fresh data and writes it to disk, to memory, or to both. GetInfo checks
 * memory first, then disk. The dictionary is locked around each access, and renames and removals
 * touch both tiers so their keys stay in step. Close drops both stores.
 */
using System;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Parser;
using System.IO;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class ProjectDuplicateCodeDataCache
    {
        /// <summary>
        /// Default idle window of 60 seconds used by ReleaseUnusedData.
        /// </summary>
        private const double DefaultTimeFrameSec = 60.0; // 1 min

        private IDuplicateCodeCacheFileService _FileService = null;
        private CacheFileSystem _CacheFileSystem = null;
        /// <summary>
        /// Keys come from GetCacheFileName, so each source file maps to one hashed key shared by
        /// both tiers.
        /// </summary>
        private Dictionary<string, FileDuplicateCodeCache> _InMemoryData = null;

        public ProjectDuplicateCodeDataCache(IDuplicateCodeCacheFileService fileService)
            : this(fileService, string.Empty)
        {
        }

        public ProjectDuplicateCodeDataCache(IDuplicateCodeCacheFileService fileService, string baseStoragePath)
        {
            this._FileService = fileService;
            // The file service must not be null, because it is dereferenced here to create the
            // disk store.
            this._CacheFileSystem = fileService.CreateCacheFileSystem(baseStoragePath);
            this._InMemoryData = new Dictionary<string, FileDuplicateCodeCache>();
        }

        #region private methods

        private bool CheckDataExistsOnDisk(SourceFile file)
        {
            if (file == null)
                return false;

            string key = GetCacheFileName(file.Name);
            return CheckDataExistsOnDisk(key);
        }

        private bool CheckDataExistsOnDisk(string key)
        {
            if (this._CacheFileSystem == null)
                return false;

            return this._CacheFileSystem.FileExists(key);
        }

        private bool CheckDataExistsInMemory(SourceFile file)
        {
            if (file == null)
            {
                return false;
            }
            string key = GetCacheFileName(file.Name);
            return CheckDataExistsInMemory(key);
        }

        private bool CheckDataExistsInMemory(string key)
        {
            if (this._InMemoryData == null)
            {
                return false;
            }
            // Locked because other members add, rename and remove entries under the same lock.
            lock (this._InMemoryData)
            {
                return this._InMemoryData.ContainsKey(key);
            }
        }

        private FileDuplicateCodeCache GetDataFromMemory(SourceFile file)
        {
            if (file == null)
                return null;

            FileDuplicateCodeCache result;
            string key = GetCacheFileName(file.Name);

            lock (this._InMemoryData)
            {
                if (this._InMemoryData.TryGetValue(key, out result))
                {
                    // A hit refreshes the access time, which keeps a busy entry from being
                    // released by ReleaseUnusedData.
                    result.UpdateAccessTime();
                    return result;
                }
            }
            return null;
        }

        private void PutDataInMemoryCache(string key, FileDuplicateCodeCache data)
        {
            if (key == null || data == null || this._InMemoryData == null)
                return;

            lock (this._InMemoryData)
            {
                // The indexer replaces any entry already stored under the key. Parent links the
                // entry back to this cache.
                this._InMemoryData[key] = data;
                data.Parent = this;
                data.UpdateAccessTime();
            }
        }

        private void RemoveDataFromMemoryCache(SourceFile fileNode)
        {
            if (fileNode == null)
                return;

            string key = GetCacheFileName(fileNode.Name);
            RemoveDataFromMemoryCache(key);
        }

        private void RemoveDataFromMemoryCache(string key)
        {
            if (this._InMemoryData == null)
                return;

            FileDuplicateCodeCache cacheData;

            lock (this._InMemoryData)
            {
                if (!this._InMemoryData.TryGetValue(key, out cacheData))
                {
                    return;
                }
                // Parent and File are cleared before the entry is removed, which detaches it from
                // this cache and its source file.
                cacheData.Parent = null;
                cacheData.File = null;
                this._InMemoryData.Remove(key);
            }
        }

        private void RemoveDataFromDiskCache(SourceFile fileNode)
        {
            string key = GetCacheFileName(fileNode);
            RemoveDataFromDiskCache(key);
        }

        private void RemoveDataFromDiskCache(string key)
        {
            if (!CheckDataExistsOnDisk(key))
            {
                return;
            }
            // remove data
            this._CacheFileSystem.Remove(key);
        }

        /// <summary>
        /// Moves the entry from the old hashed key to the new one and sets its FileName to the
        /// node's current name. Dictionary.Add throws ArgumentException if the new key is already
        /// present.
        /// </summary>
        private void RenameDataInMemoryCache(SourceFile fileNode, string oldPath, string newPath)
        {
            if (this._InMemoryData == null)
                return;

            string oldKey, newKey;
            FileDuplicateCodeCache cacheData;

            lock (this._InMemoryData)
            {
                oldKey = GetCacheFileName(oldPath);
                if (!this._InMemoryData.TryGetValue(oldKey, out cacheData))
                {
                    return;
                }
                cacheData.FileName = fileNode.Name;
                this._InMemoryData.Remove(oldKey);

                newKey = GetCacheFileName(newPath);
                this._InMemoryData.Add(newKey, cacheData);
            }
        }

        /// <summary>
        /// The disk file is renamed only when one exists under the old key; otherwise nothing
        /// happens.
        /// </summary>
        private void RenameDataInDiskCache(string oldPath, string newPath)
        {
            string oldKey = GetCacheFileName(oldPath);
            string newKey = GetCacheFileName(newPath);
            if (!CheckDataExistsOnDisk(oldKey))
            {
                return;
            }
            this._CacheFileSystem.RenameFile(oldKey, newKey);
        }

        /// <summary>
        /// Needs the file's project to be a ProjectElement, or nothing is read or cached. The data
        /// read from disk then replaces any entry held in memory under the same key.
        /// </summary>
        private FileDuplicateCodeCache LoadDataFromDisk(SourceFile file)
        {
            if (file == null)
                return null;

            ProjectElement project = file.Project as ProjectElement;
            if (project == null)
                return null;

            FileDuplicateCodeCache data = new FileDuplicateCodeCache();
            data.File = file.GetSourceFileProxy();
            data.FileName = file.Name;
            data.ReadFromDisk(this._CacheFileSystem);

            string key = GetCacheFileName(file.Name);
            PutDataInMemoryCache(key, data);

            return data;
        }

        /// <summary>
        /// The checks run in order: a named file, no unsaved changes in memory, a non-empty cached
        /// stream, a matching file signature, then a matching settings signature read next from the
        /// same stream. On success the reader is left open and positioned just past both
        /// signatures. Any exception counts as "cannot load".
        /// </summary>
        private bool CanLoadFromDiskCache(SourceFile parsedFile, out BinaryReader reader)
        {
            reader = null;
            try
            {
                if (parsedFile == null || string.IsNullOrEmpty(parsedFile.Name))
                {
                    return false;
                }
                if (SourceCacheManager.HasChangesInMemory(parsedFile))
                {
                    return false;
                }
                string cacheFileName = GetCacheFileName(parsedFile);
                if (string.IsNullOrEmpty(cacheFileName))
                {
                    return false;
                }

                // A stream that is not a MemoryStream is treated the same as a missing cache file.
                MemoryStream stream = this._CacheFileSystem.Read(cacheFileName) as MemoryStream;
                if (stream == null || stream.Length == 0)
                {
                    return false;
                }
                reader = new BinaryReader(stream);

                FileSignature fileItemSignature = this._FileService.GetSignature(parsedFile.Name);
                FileSignature cacheSignature = FileSignature.Read(reader);

                if (!fileItemSignature.Match(cacheSignature))
                {
                    reader.Close();
                    return false;
                }

                IDuplicateCodeSettingsProvider provider = DuplicateCodeEngine.GetSettingsProvider();
                FileDuplicateCodeSettingsSignature settingsSignature = FileDuplicateCodeSettingsSignature.CreateFrom(provider);
                FileDuplicateCodeSettingsSignature cacheSettingsSignature = FileDuplicateCodeSettingsSignature.Read(reader);

                if (!settingsSignature.Match(cacheSettingsSignature))
                {
                    reader.Close();
                    return false;
                }
            }
            catch (Exception)
            {
                return false;
            }
            return true;
        }

        /// <summary>
        /// Only answers yes or no, so the reader is closed on success. LoadDataFromDisk later reads
        /// the data again itself.
        /// </summary>
        private bool CanLoadFromDiskCache(SourceFile parsedFile)
        {
            BinaryReader reader = null;
            bool result = CanLoadFromDiskCache(parsedFile, out reader);
            if (result && reader != null)
            {
                reader.Close();
            }
            return result;
        }

        /// <summary>
        /// A file with unsaved edits in memory is never written to disk, because its contents would
        /// not match the disk signature stored with the data.
        /// </summary>
        private bool CanSaveToDiskCache(SourceFile file)
        {
            if (file == null || string.IsNullOrEmpty(file.Name))
            {
                return false;
            }
            if (SourceCacheManager.HasChangesInMemory(file))
            {
                return false;
            }
            return true;
        }

        /// <summary>
        /// The key comes from data.FileName, not file.Name. After a disk write the memory entry is
        /// replaced only if one already exists; otherwise GetInfo fetches the data from disk later.
        /// CacheItemUpdated is raised on both paths.
        /// </summary>
        private void UpdateCache(SourceFile file, FileDuplicateCodeCache data)
        {
            if (file == null || data == null)
                return;

            string fileName = data.FileName;
            string key = GetCacheFileName(fileName);

            if (CanSaveToDiskCache(file))
            {   // disk + memory
                FileSignature fileSignature = this._FileService.GetSignature(fileName);

                IDuplicateCodeSettingsProvider provider = DuplicateCodeEngine.GetSettingsProvider();
                FileDuplicateCodeSettingsSignature settingsSignature = FileDuplicateCodeSettingsSignature.CreateFrom(provider);
                data.WriteToDisk(this._CacheFileSystem, fileSignature, settingsSignature);

                if (CheckDataExistsInMemory(key))
                {
                    PutDataInMemoryCache(key, data);
                }
            }
            else
            {   // memory
                PutDataInMemoryCache(key, data);
            }

            OnCacheItemUpdated(data);
        }

        private FileDuplicateCodeCache BuildDuplicateCodeData(DuplicateCodeCacheDataBuilderState state, SourceFile file)
        {
            DuplicateCodeCacheDataBuilder builder = new DuplicateCodeCacheDataBuilder();
            return builder.BuildData(state, file);
        }

        /// <summary>
        /// Frees the blocks and fingerprint nodes but keeps the entries, so CheckDataExistsInMemory
        /// still reports them. This is called while ReleaseUnusedData holds the dictionary lock.
        /// </summary>
        private void ReleaseDataFromMemory(IEnumerable<string> keys)
        {
            if (keys == null)
                return;
            FileDuplicateCodeCache data;
            foreach (string key in keys)
            {
                if (this._InMemoryData.TryGetValue(key, out data))
                {
                    data.ReleaseBlocksAndFingerPrintNodes();
                }
            }
        }

        #endregion

        #region protected methods

        protected virtual void OnCacheItemUpdated(FileDuplicateCodeCache item)
        {
            if (this.CacheItemUpdated != null)
            {
                this.CacheItemUpdated(this, new FileCacheUpdatedEventArgs(item));
            }
        }
        #endregion
        #region internal methods

        internal CacheFileSystem GetCacheFileSystem()
        {
            return this._CacheFileSystem;
        }

        /// <summary>
        /// Deletes every stream of this project's disk store.
        /// </summary>
        internal void RemoveDataFromDiskCache()
        {
            if (this._CacheFileSystem != null)
            {
                this._CacheFileSystem.DeleteStreams();
            }
        }

        /// <summary>
        /// Clears memory first, then disk.
        /// </summary>
        internal void RemoveDataForFile(SourceFile fileNode)
        {
            if (fileNode == null)
                return;

            RemoveDataFromMemoryCache(fileNode);
            RemoveDataFromDiskCache(fileNode);
        }

        internal void RenameDataForFile(SourceFile fileNode, string oldPath, string newPath)
        {
            RenameDataInMemoryCache(fileNode, oldPath, newPath);
            RenameDataInDiskCache(oldPath, newPath);
        }

        /// <summary>
        /// A null or empty name maps to String.Empty; any other name is hashed by CacheUtils.
        /// </summary>
        internal static string GetCacheFileName(string fileName)
        {
            if (String.IsNullOrEmpty(fileName))
            {
                return String.Empty;
            }
            return CacheUtils.GetHashedFileName(fileName);
        }

        internal static string GetCacheFileName(SourceFile proxy)
        {
            if (proxy == null)
                return string.Empty;
            return GetCacheFileName(proxy.Name);
        }

        #endregion

        #region public methods

        /// <summary>
        /// Wraps the single file in a list and goes through the overload that opens and closes its
        /// own builder state.
        /// </summary>
        public void UpdateCache(SourceFile file)
        {
            if (file == null)
                return;

            List<SourceFile> files = new List<SourceFile>();
            files.Add(file);

            UpdateCache((IEnumerable<SourceFile>)files);
        }

        public void UpdateCache(DuplicateCodeCacheDataBuilderState state, SourceFile file)
        {
            if (file == null)
                return;

            List<SourceFile> files = new List<SourceFile>();
            files.Add(file);

            UpdateCache(state, (IEnumerable<SourceFile>)files);
        }

        /// <summary>
        /// EndCacheUpdateOperation sits in finally, so the builder state is closed even when
        /// building a file throws.
        /// </summary>
        public void UpdateCache(IEnumerable<SourceFile> files)
        {
            IDuplicateCodeSettingsProvider provider = DuplicateCodeEngine.GetSettingsProvider();
            DuplicateCodeCacheDataBuilderState state = DuplicateCodeCacheDataBuilder.BeginCacheUpdateOperation(provider);
            try
            {
                UpdateCache(state, files);
            }
            finally
            {
                DuplicateCodeCacheDataBuilder.EndCacheUpdateOperation(state);
            }
        }

        /// <summary>
        /// The caller owns the state. For each file, valid disk data is loaded; otherwise data is
        /// built and stored. When the builder returns null, the cache is left unchanged for that
        /// file.
        /// </summary>
        public void UpdateCache(DuplicateCodeCacheDataBuilderState state, IEnumerable<SourceFile> files)
        {
            if (files == null)
                return;

            foreach (SourceFile file in files)
            {
                if (CanLoadFromDiskCache(file))
                {
                    LoadDataFromDisk(file);
                }
                else
                {
                    FileDuplicateCodeCache data = BuildDuplicateCodeData(state, file);
                    if (data != null)
                    {
                        UpdateCache(file, data);
                    }
                }
            }
        }

        /// <summary>
        /// Data loaded from disk is also placed in memory, so the next call for the same file is a
        /// memory hit.
        /// </summary>
        public FileDuplicateCodeCache GetInfo(SourceFile file)
        {
            if (CheckDataExistsInMemory(file))
            {
                return GetDataFromMemory(file);
            }
            if (CheckDataExistsOnDisk(file))
            {
                return LoadDataFromDisk(file);
            }
            return null;
        }

        /// <summary>
        /// Checks presence only and loads nothing.
        /// </summary>
        public bool CheckDataExists(SourceFile file)
        {
            return CheckDataExistsInMemory(file) || CheckDataExistsOnDisk(file);
        }

        public void ReleaseUnusedData()
        {
            TimeSpan timeframe = TimeSpan.FromSeconds(DefaultTimeFrameSec);
            ReleaseUnusedData(timeframe);
        }

        /// <summary>
        /// Only entries idle for strictly longer than the timeframe are released. With 60 s, an
        /// entry last touched 90 s ago is released, while one touched exactly 60 s ago is kept. The
        /// keys are copied into a list before the loop.
        /// </summary>
        public void ReleaseUnusedData(TimeSpan timeframe)
        {
            if (this._InMemoryData == null)
            {
                return;
            }
            lock (this._InMemoryData)
            {
                List<string> keysToRemove = new List<string>();
                List<string> keys = new List<string>(this._InMemoryData.Keys);

                DateTime now = DateTime.Now;
                FileDuplicateCodeCache cacheData;
                foreach (string key in keys)
                {
                    if (this._InMemoryData.TryGetValue(key, out cacheData))
                    {
                        TimeSpan difference = now - cacheData.AccessTime;
                        if (difference > timeframe)
                        {
                            keysToRemove.Add(key);
                        }
                    }
                }
                ReleaseDataFromMemory(keysToRemove);
            }
        }

        /// <summary>
        /// Both stores are set to null, after which the checks that test for null report that no
        /// data exists.
        /// </summary>
        public void Close()
        {
            if (this._CacheFileSystem != null)
            {
                this._CacheFileSystem.Close();
                this._CacheFileSystem = null;
            }
            if (this._InMemoryData != null)
            {
                this._InMemoryData.Clear();
                this._InMemoryData = null;
            }
        }

        #endregion

        #region public events

        public event EventHandler<FileCacheUpdatedEventArgs> CacheItemUpdated;

        #endregion
    }
}
