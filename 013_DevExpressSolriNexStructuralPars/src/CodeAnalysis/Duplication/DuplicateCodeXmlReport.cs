using System.Collections.Generic;
using System.IO;
using System.Xml;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeXmlReport
    {
        #region Constants

        private const string StrClusters = "Clusters";
        private const string StrCluster = "Cluster";
        private const string StrDuplicatesCount = "DuplicatesCount";
        private const string StrDuplicate = "Duplicate";
        private const string StrFilePath = "FilePath";
        private const string StrProjectPath = "ProjectPath";
        private const string StrRange = "Range";
        private const string StrSemiColon = ";";
        private const string StrComma = ",";

        #endregion

        #region Helpers

        /// <summary>
        /// Skips null values, so a missing FilePath leaves its attribute out.
        /// </summary>
        private static void AppendAttribute(XmlDocument xmlDocument, XmlElement element, string name, object value)
        {
            if (value == null)
                return;

            XmlAttribute attribute = xmlDocument.CreateAttribute(name);
            attribute.Value = value.ToString();
            element.Attributes.Append(attribute);
        }

        private static void SaveClusters(XmlDocument xmlDocument, IEnumerable<DuplicateCodeCluster> clusters)
        {
            XmlElement clustersNode = xmlDocument.CreateElement(StrClusters);

            foreach (DuplicateCodeCluster cluster in clusters)
            {
                XmlElement clusterNode = xmlDocument.CreateElement(StrCluster);
                clustersNode.AppendChild(clusterNode);

                AppendAttribute(xmlDocument, clusterNode, StrDuplicatesCount, cluster.DuplicatesCount);

                AddClusterDuplicates(xmlDocument, clusterNode, cluster.Duplicates);
            }

            // The Clusters element is the document's only child, which is the node LoadClusters
            // later reads as ChildNodes[0].
            xmlDocument.AppendChild(clustersNode);
        }

        private static void AddClusterDuplicates(XmlDocument xmlDocument, XmlElement clusterNode, IEnumerable<DuplicateCodeItem> duplicates)
        {
            foreach (DuplicateCodeItem duplicate in duplicates)
            {
                string filePath = duplicate.FilePath;
                SourceRange range = duplicate.Range;

                XmlElement duplicateNode = xmlDocument.CreateElement(StrDuplicate);

                AppendAttribute(xmlDocument, duplicateNode, StrFilePath, filePath);
                // ProjectPath is written only when it is not empty; on load, a missing attribute
                // leaves the item's ProjectPath as it was on construction.
                if (!string.IsNullOrEmpty(duplicate.ProjectPath))
                {
                    AppendAttribute(xmlDocument, duplicateNode, StrProjectPath, duplicate.ProjectPath);
                }
                AppendAttribute(xmlDocument, duplicateNode, StrRange, SourceRangeToString(range));

                clusterNode.AppendChild(duplicateNode);
            }
        }

        /// <summary>
        /// The first cluster whose DuplicatesCount does not parse as an integer stops the loop.
        /// That cluster and all clusters after it are not loaded. Clusters are rebuilt from their
        /// Duplicate children.
        /// </summary>
        private static void LoadClusters(DuplicateCodeSearchTaskResult result, XmlDocument xmlDocument)
        {
            XmlNode root = xmlDocument.ChildNodes[0];

            foreach (XmlElement clusterNode in root.ChildNodes)
            {
                XmlAttribute duplicatesCountAttribute = clusterNode.Attributes[StrDuplicatesCount];

                int count;
                if (!int.TryParse(duplicatesCountAttribute.Value, out count))
                    break;

                DuplicateCodeCluster cluster = new DuplicateCodeCluster();

                LoadClusterDuplicates(cluster, clusterNode);

                result.AddCluster(cluster);
            }
        }

        /// <summary>
        /// Splits on commas and drops empty entries. It needs at least two integers, line then
        /// offset; any entries after the second are ignored. On failure, point is left as
        /// SourcePoint.Empty.
        /// </summary>
        private static bool TryParseSourcePoint(string s, out SourcePoint point)
        {
            point = SourcePoint.Empty;

            if (string.IsNullOrEmpty(s))
                return false;

            string[] numbers = s.Split(new string[] { StrComma }, System.StringSplitOptions.RemoveEmptyEntries);

            if (numbers.Length < 2)
                return false;

            string lineString = numbers[0];
            int line;

            if (!int.TryParse(lineString, out line))
                return false;

            string offsetString = numbers[1];
            int offset;

            if (!int.TryParse(offsetString, out offset))
                return false;

            point = new SourcePoint(line, offset);

            return true;
        }

        /// <summary>
        /// Splits on the semicolon into a start point and an end point. Returns false, with
        /// SourceRange.Empty, if either point fails to parse.
        /// </summary>
        private static bool TryParseSourceRange(string s, out SourceRange range)
        {
            range = SourceRange.Empty;

            if (string.IsNullOrEmpty(s))
                return false;

            string[] points = s.Split(new string[] { StrSemiColon }, System.StringSplitOptions.RemoveEmptyEntries);

            if (points.Length < 2)
                return false;

            SourcePoint start;
            if (!TryParseSourcePoint(points[0], out start))
                return false;

            SourcePoint end;
            if (!TryParseSourcePoint(points[1], out end))
                return false;

            range = new SourceRange(start, end);
            return true;
        }

        private static string SourceRangeToString(SourceRange range)
        {
            return SourcePointToString(range.Start) + StrSemiColon + SourcePointToString(range.End);
        }

        private static string SourcePointToString(SourcePoint point)
        {
            return point.Line + StrComma + point.Offset;
        }

        private static void LoadClusterDuplicates(DuplicateCodeCluster cluster, XmlElement clusterNode)
        {
            foreach (XmlElement duplicateNode in clusterNode.ChildNodes)
            {
                DuplicateCodeItem duplicate = new DuplicateCodeItem();

                XmlAttribute filePathAttribute = duplicateNode.Attributes[StrFilePath];
                if (filePathAttribute != null)
                {
                    duplicate.FilePath = filePathAttribute.Value;
                }

                XmlAttribute projectPathAttribute = duplicateNode.Attributes[StrProjectPath];
                if (projectPathAttribute != null)
                {
                    duplicate.ProjectPath = projectPathAttribute.Value;
                }

                XmlAttribute rangeAttribute = duplicateNode.Attributes[StrRange];
                SourceRange range;
                // If the range does not parse, the item keeps the Range it had on construction and
                // is still added.
                if (TryParseSourceRange(rangeAttribute.Value, out range))
                {
                    duplicate.Range = range;
                }

                cluster.AddDuplicate(duplicate);
            }
        }

        #endregion

        public static void Save(DuplicateCodeSearchTaskResult result, string path)
        {
            XmlDocument document = new XmlDocument();
            SaveClusters(document, result.Clusters);

            // Any existing file at the path is deleted before the document is written.
            if (File.Exists(path))
            {
                File.Delete(path);
            }

            document.Save(path);
        }

        public static DuplicateCodeSearchTaskResult Load(string path)
        {
            XmlDocument document = new XmlDocument();
            // A null XmlResolver stops Load from fetching external resources such as DTDs.
            document.XmlResolver = null;
            document.Load(path);

            DuplicateCodeSearchTaskResult result = new DuplicateCodeSearchTaskResult();

            LoadClusters(result, document);

            return result;
        }
    }
}
