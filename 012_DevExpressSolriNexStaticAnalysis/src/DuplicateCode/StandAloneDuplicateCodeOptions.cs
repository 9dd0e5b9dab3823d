/*
 * Holds the seven settings of the stand-alone duplicate-code tool and saves them as XML in
 * DuplicateCodeAppOptions.xml, placed in the preferred settings folder when ZenmeRixPaths is
 * available. LoadOptions returns defaults when the file is absent and otherwise deserializes it;
 * SaveOptions writes a fresh file. ToDuplicateCodeOptions and FromDuplicateCodeOptions copy the
 * same settings to and from the shared DuplicateCodeOptions type. A new setting must therefore be
 * added to both, to ResetToDefaults and to the constants.
 */
using System.IO;
using System.Xml.Serialization;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using System.ComponentModel;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode
{
    public class StandAloneDuplicateCodeOptions
    {
        /// <summary>
        /// XmlSerializer calls this constructor before filling in elements, so any element missing
        /// from the file keeps its default.
        /// </summary>
        public StandAloneDuplicateCodeOptions()
        {
            ResetToDefaults();
        }

        #region Constants 
        const string STR_OptionsFileName = "DuplicateCodeAppOptions.xml";

        /// <summary>
        /// These constants feed both ResetToDefaults and the DefaultValue attributes, which keeps
        /// the two in step.
        /// </summary>
        const DuplicateCodeAnalysisBlockLevel DefaultAnalysisLevel = DuplicateCodeAnalysisBlockLevel.Class;
        const bool BoolDefaultShowProjects = false;
        const bool BoolDefaultShowFiles = false;
        const bool BoolDefaultUseExtendedClustersView = true;
        const bool BoolDefaultSyncScrollBars = true;
        const bool BoolDefaultShowLog = false;
        const CodeViewOrientation DefaultCodeViewOrientation = CodeViewOrientation.Vert;
        #endregion

        /// <summary>
        /// Without ZenmeRixPaths, the bare file name resolves against the current working directory.
        /// </summary>
        static string GetOptionsPath()
        {
            ZenmeRixPaths corePaths = ZenmeRixPaths.GetInstance();
            if (corePaths == null)
                return STR_OptionsFileName;

            return Path.Combine(corePaths.SettingsPreferredPath, STR_OptionsFileName);
        }

        public void ResetToDefaults()
        {
            AnalysisLevel = DefaultAnalysisLevel;
            ShowProjects = BoolDefaultShowProjects;
            ShowFiles = BoolDefaultShowFiles;
            UseExtendedClustersView = BoolDefaultUseExtendedClustersView;
            SyncScrollBars = BoolDefaultSyncScrollBars;
            ShowLog = BoolDefaultShowLog;
            CodeViewOrientation = DefaultCodeViewOrientation;
        }

        /// <summary>
        /// Copies every setting one by one into a new object.
        /// </summary>
        public DuplicateCodeOptions ToDuplicateCodeOptions()
        {
            return new DuplicateCodeOptions()
            {
                AnalysisLevel = this.AnalysisLevel,
                ShowProjects = this.ShowProjects,
                ShowFiles = this.ShowFiles,
                UseExtendedClustersView = this.UseExtendedClustersView,
                SyncScrollBars = this.SyncScrollBars,
                ShowLog = this.ShowLog,
                CodeViewOrientation = this.CodeViewOrientation
            };
        }

        /// <summary>
        /// Builds through the parameterless constructor, so the defaults are set first and then all
        /// seven values are overwritten; a null argument throws NullReferenceException.
        /// </summary>
        public static StandAloneDuplicateCodeOptions FromDuplicateCodeOptions(DuplicateCodeOptions options)
        {
            return new StandAloneDuplicateCodeOptions()
            {
                AnalysisLevel = options.AnalysisLevel,
                ShowProjects = options.ShowProjects,
                ShowFiles = options.ShowFiles,
                UseExtendedClustersView = options.UseExtendedClustersView,
                SyncScrollBars = options.SyncScrollBars,
                ShowLog = options.ShowLog,
                CodeViewOrientation = options.CodeViewOrientation
            };
        }

        /// <summary>
        /// A missing file yields defaults without writing anything. A file that is not valid XML
        /// for this type makes Deserialize throw, and the exception reaches the caller.
        /// </summary>
        public static StandAloneDuplicateCodeOptions LoadOptions()
        {
            string filePath = GetOptionsPath();
            if(!File.Exists(filePath))
            {
                StandAloneDuplicateCodeOptions result = new StandAloneDuplicateCodeOptions();
                return result;
            }


            using (FileStream fileStream = new FileStream(filePath, FileMode.Open, FileAccess.Read))
            {
                XmlSerializer serializer = new XmlSerializer(typeof(StandAloneDuplicateCodeOptions));
                StandAloneDuplicateCodeOptions result = (StandAloneDuplicateCodeOptions)serializer.Deserialize(fileStream);
                return result;
            }
        }

        public static void SaveOptions(StandAloneDuplicateCodeOptions options)
        {
            string filePath = GetOptionsPath();
            // The old file is deleted first because OpenOrCreate does not truncate, so shorter XML
            // written over a longer file would leave trailing bytes.
            if(File.Exists(filePath))
                File.Delete(filePath);

            using (FileStream fileStream = new FileStream(filePath, FileMode.OpenOrCreate, FileAccess.Write))
            {
                XmlSerializer serializer = new XmlSerializer(typeof(StandAloneDuplicateCodeOptions));
                serializer.Serialize(fileStream, options);
            }
        }

        public void Save()
        {
            SaveOptions(this);
        }

        #region AnalysisLevel
        /// <summary>
        /// XmlSerializer skips a property whose value equals its DefaultValue. Default settings are
        /// therefore absent from the file, and the constructor restores them on load.
        /// </summary>
        [XmlElement]
        [DefaultValue(DefaultAnalysisLevel)]
        public DuplicateCodeAnalysisBlockLevel AnalysisLevel { get; set; }
        #endregion AnalysisLevel

        #region ShowProjects
        [XmlElement]
        [DefaultValue(BoolDefaultShowProjects)]
        public bool ShowProjects { get; set; }
        #endregion ShowProjects

        #region ShowFiles
        [XmlElement]
        [DefaultValue(BoolDefaultShowFiles)]
        public bool ShowFiles { get; set; }
        #endregion ShowFiles

        [XmlElement]
        [DefaultValue(BoolDefaultUseExtendedClustersView)]
        public bool UseExtendedClustersView { get; set; }

        [XmlElement]
        [DefaultValue(BoolDefaultSyncScrollBars)]
        public bool SyncScrollBars { get; set; }

        [XmlElement]
        [DefaultValue(BoolDefaultShowLog)]
        public bool ShowLog { get; set; }

        [XmlElement]
        [DefaultValue(DefaultCodeViewOrientation)]
        public CodeViewOrientation CodeViewOrientation { get; set; } 
    }

   
}
