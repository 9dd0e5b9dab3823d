/*
 * Saves and loads a collection of IReadWriteItem objects as one XML file located by a work folder,
 * an optional subfolder and a file name that subclasses supply. Items are wrapped in an items root
 * element, and each item writes and reads its own content. Saving creates missing folders; loading
 * never does, returning null when the folder is absent and an empty list when the file is absent
 * or unreadable. CustomSettingsStorer fixes the subfolder to Settings, the concrete storers fix
 * the file name and add typed wrappers, and LevelInfoStorer also accepts an explicit path.
 */
using System.IO;
using System.Collections.Generic;
using System.Text;
using System.Xml;

namespace DevExpress.ZenmeRix.Achievements
{
    public abstract class ItemsStorer<T> where T : IReadWriteItem, new()
    {
        /// <summary>
        /// Root of every resolved path, set once by the constructor and combined with SubFolderName
        /// and FileName.
        /// </summary>
        private string _WorkFolder;

        #region Constructor

        public ItemsStorer(string workFolder)
        {
            _WorkFolder = workFolder;
        }

        #endregion
        #region Virtual

        public abstract string SubFolderName { get; }
        public abstract string FileName { get; }

        #endregion

        #region Utils
        
        /// <summary>
        /// Writes UTF-8 with two-space indentation; CloseOutput makes disposing the writer also
        /// close the file it opened.
        /// </summary>
        private XmlWriter OpenWriter(string file)
        {
            var settings = new XmlWriterSettings();
            settings.Encoding = Encoding.UTF8;
            settings.Indent = true;
            settings.IndentChars = "  ";
            settings.CloseOutput = true;
            return XmlWriter.Create(file, settings);
        }

        /// <summary>
        /// Combines the work folder with SubFolderName, or uses the work folder alone when
        /// SubFolderName is null or empty, so root with Settings gives Path.Combine("root",
        /// "Settings"). A missing folder yields false unless createFolders is true, in which case
        /// it is created.
        /// </summary>
        private bool TryGetTargetFolder(bool createFolders, out string targetFolder)
        {
            targetFolder = _WorkFolder;
            if (!string.IsNullOrEmpty(SubFolderName))
                targetFolder = Path.Combine(targetFolder, SubFolderName);

            if (Directory.Exists(targetFolder)) return true;

            if (!createFolders) return false;

            var di = Directory.CreateDirectory(targetFolder);
            return di != null && di.Exists;
        }

        /// <summary>
        /// targetFilePath stays empty on failure, so callers must check the result before using the
        /// path.
        /// </summary>
        private bool TryGetTargetFile(bool createFolders, out string targetFilePath)
        {
            targetFilePath = string.Empty;

            string targetFolder;
            if (!TryGetTargetFolder(createFolders, out targetFolder))
                return false;

            targetFilePath = Path.Combine(targetFolder, FileName);
            return true;
        }

        /// <summary>
        /// Lists top-level files of the target folder without creating it; a missing folder gives
        /// an empty array.
        /// </summary>
        private string[] GetTargetFiles()
        {
            string targetFolder;
            if (!TryGetTargetFolder(false, out targetFolder))
                return new string[0];

            return Directory.GetFiles(targetFolder, "*", SearchOption.TopDirectoryOnly);
        }

        /// <summary>
        /// A null collection or empty path writes nothing and leaves any existing file untouched;
        /// null entries are skipped, so an empty collection still produces a file with an empty
        /// items root.
        /// </summary>
        protected void SaveElements(IEnumerable<T> items, string filePath)
        {
            if (items == null) return;
            if (string.IsNullOrEmpty(filePath)) return;

            using (var writer = OpenWriter(filePath))
            {
                writer.WriteStartDocument();
                writer.WriteStartElement("items");

                foreach (T item in items)
                {
                    if (item == null) continue;

                    item.Write(writer);
                }

                writer.WriteEndElement();
                writer.WriteEndDocument();
            }
        }

        protected List<T> LoadElements(string filePath)
        {
            var items = new List<T>();

            if (string.IsNullOrEmpty(filePath)) return items;
            if (!File.Exists(filePath)) return items;

            // Any exception ends reading silently, and the items read before it are still
            // returned.
            try
            {
                using (XmlTextReader reader = new XmlTextReader(filePath))
                {
                    // Each pass creates a fresh item and lets it consume XML from the shared
                    // reader; only items whose Read returns true are kept, until the reader
                    // reaches the end.
                    while (!reader.EOF)
                    {
                        T item = new T();
                        if (item.Read(reader))
                            items.Add(item);
                    }
                }
            }
            catch
            {
            }

            return items;
        }

        /// <summary>
        /// Passes true so missing folders are created before writing.
        /// </summary>
        protected void SaveElements(IEnumerable<T> items)
        {
            string filePath;
            if (TryGetTargetFile(true, out filePath))
                SaveElements(items, filePath);
        }

        /// <summary>
        /// Null means the target folder is absent, unlike the empty list LoadElements(string) gives
        /// for a missing or unreadable file; the typed Load methods pass this null on to callers.
        /// </summary>
        protected IEnumerable<T> LoadElements()
        {
            string filePath;
            if (TryGetTargetFile(false, out filePath))
                return LoadElements(filePath);

            return null;
        }

        #endregion
    }

    public abstract class CustomSettingsStorer <T> : ItemsStorer<T> where T : IReadWriteItem, new()
    {
        #region Constructor

        public CustomSettingsStorer(string rootFolder) : base(rootFolder)
        {
        }

        #endregion
        #region Folders

        public string SettingsFolder { get { return "Settings"; } }

        public override string SubFolderName { get { return SettingsFolder; } }

        #endregion
    }

    public class CategoryInfoStorer : CustomSettingsStorer<CategoryInfo>
    {
        #region Constructor

        public CategoryInfoStorer(string rootFolder) : base(rootFolder)
        {
        }

        #endregion
        #region Virtual

        public override string FileName { get { return "Categories.xml"; } }

        #endregion
        #region Save/Load Categories

        public void SaveCategories(IEnumerable<CategoryInfo> categories)
        {
            SaveElements(categories);
        }

        public IEnumerable<CategoryInfo> LoadCategories()
        {
            return LoadElements();
        }

        #endregion
    }

    public class CriteriaInfoStorer : CustomSettingsStorer<CriteriaInfo>
    {
        #region Constructor

        public CriteriaInfoStorer(string rootFolder) : base(rootFolder)
        {
        }

        #endregion
        #region Virtual

        public override string FileName { get { return "Criteries.xml"; } }

        #endregion
        #region Save/Load Criteries

        public void SaveCriteries(IEnumerable<CriteriaInfo> criteries)
        {
            SaveElements(criteries);
        }

        public IEnumerable<CriteriaInfo> LoadCriteries()
        {
            return LoadElements();
        }

        #endregion
    }

    public class LevelInfoStorer : CustomSettingsStorer<LevelInfo>
    {
        #region Constructor

        public LevelInfoStorer(string rootFolder) : base(rootFolder)
        {
        }

        #endregion
        #region Virtual

        public override string FileName { get { return "Levels.xml"; } }

        #endregion

        #region Save/Load Levels

        public void SaveLevels(IEnumerable<LevelInfo> levels)
        {
            SaveElements(levels);
        }

        public IEnumerable<LevelInfo> LoadLevels()
        {
            return LoadElements();
        }

        #endregion
        #region Custom

        /// <summary>
        /// Bypasses the folder layout and uses the given path as is, so no folders are created.
        /// </summary>
        public void SaveLevels(IEnumerable<LevelInfo> levels, string filePath)
        {
            SaveElements(levels, filePath);
        }

        public IEnumerable<LevelInfo> LoadLevels(string filePath)
        {
            return LoadElements(filePath);
        }

        #endregion
    }
}
