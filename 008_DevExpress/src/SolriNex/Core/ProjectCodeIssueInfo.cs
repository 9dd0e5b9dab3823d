/*
 * Holds one project's per-source-file code issue records and writes or reads them as a project
 * element carrying Name, with one nested source file element per record.
 */
using System.Collections.Generic;
using System.Xml;

namespace DevExpress.SolriNex.Core
{
	public class ProjectCodeIssueInfo : CodeIssueInfoBase
	{
		private List<SourceFileCodeIssueInfo> _SourceFileCodeIssues;

		public ProjectCodeIssueInfo()
		{
			_SourceFileCodeIssues = new List<SourceFileCodeIssueInfo>();
		}

		public void AddSourceFileCodeIssue(SourceFileCodeIssueInfo info)
		{
			_SourceFileCodeIssues.Add(info);
		}

		public void WriteToXml(XmlWriter writer)
		{
			writer.WriteStartElement(STR_Project);
			writer.WriteAttributeString(STR_Name, Name);
			_SourceFileCodeIssues.ForEach(info => info.WriteToXml(writer));
			writer.WriteEndElement();
		}

		public void ReadFromXml(XmlReader reader)
		{
			Name = reader.GetAttribute(STR_Name);
			// Read before ReadStartElement moves past the start tag; a self-closing project
			// element has no end tag, so ReadEndElement would fail.
			bool isEmpty = reader.IsEmptyElement;
			reader.ReadStartElement(STR_Project);
			if (isEmpty)
				return;
			while (reader.IsStartElement(STR_SourceFile))
			{
				SourceFileCodeIssueInfo info = new SourceFileCodeIssueInfo();
				info.ReadFromXml(reader);
				AddSourceFileCodeIssue(info);
			}

			reader.ReadEndElement();
		}

		/// <summary>
		/// Wraps the live list read-only, so additions go through AddSourceFileCodeIssue.
		/// </summary>
		public IList<SourceFileCodeIssueInfo> SourceFileCodeIssues { get { return _SourceFileCodeIssues.AsReadOnly(); } }
	}
}
