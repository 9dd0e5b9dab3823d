/*
 * Records a project, a file path and a source range that point to a place related to a code issue,
 * plus a free Tag. Custom ISerialization writes the first three fields under fixed keys, and the
 * protected constructor reads them back under the same keys. Tag is not serialized, so it is null
 * after deserialization.
 */
using System;
using System.Runtime.Serialization;
using System.Security.Permissions;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.SolriNex.StructuralParser;


namespace DevExpress.SolriNex.Core
{
    [Serializable()]
  public class CodeIssueRelatedLocation : ISerializable {
    string _ProjectFullName;
    string _FilePath;
    SourceRange _Range;
    object _Tag;

    protected CodeIssueRelatedLocation (SerializationInfo info, StreamingContext context) {
      _ProjectFullName = info.GetString ("_ProjectFullName");
      _FilePath = info.GetString ("_FilePath");
      // These keys must match the ones written in GetObjectData exactly; renaming a key on only
      // one side breaks deserialization.
      _Range = (SourceRange)(info.GetValue ("_Range", typeof (SourceRange)));
    }

    public CodeIssueRelatedLocation (string projectFullName, string filePath, SourceRange range) {
      _ProjectFullName = projectFullName;
      _FilePath = filePath;
      _Range = range;
    }

    [SecurityPermissionAttribute (SecurityAction.Demand, SerializationFormatter = true)]
    public virtual void GetObjectData (SerializationInfo info, StreamingContext context) {
      info.AddValue ("_ProjectFullName", _ProjectFullName);
      info.AddValue ("_FilePath", _FilePath);
      info.AddValue ("_Range", _Range, typeof (SourceRange));
    }

    public string ProjectFullName {
      get { return _ProjectFullName; }
      set { _ProjectFullName = value; }
    }

    public string FilePath {
      get { return _FilePath; }
      set { _FilePath = value; }
    }

    public SourceRange Range {
      get { return _Range; }
      set { _Range = value; }
    }

    /// <summary>
    /// Holds any caller object, but it only lives in memory because GetObjectData leaves it out.
    /// </summary>
    public object Tag {
      get { return _Tag; }
      set { _Tag = value; }
    }
  }
}
