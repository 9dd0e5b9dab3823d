/*
 * Represents a named expansion template: its name, comment, trigger option, flags and a collection
 * of expansion items, persisted both through XML serialization attributes and through
 * ISerializable. A name containing '?' makes the template dynamic: MatchType lazily builds a
 * DynamicMatch from the name, and NameMatches and MatchingName then use it instead of a plain
 * string comparison. FirstItemInContext picks the expansion that applies in the current context,
 * CompareTo orders templates by their flags and then by name, and the Clone methods copy the
 * metadata together with all of the items or just one.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using DevExpress.SolriNex.Diagnostics;
using EnvDTE;

namespace DevExpress.SolriNex.Core
{
	[Serializable]
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class Template : ISerializable, IComparable, ICloneable
	{
		#region class members and constructors
		/// <summary>
		/// The same key is used when writing the formatting flag and when probing for it during
		/// deserialization.
		/// </summary>
		const string StrSuppressFormatting = "_SuppressFormatting";

		private string _Name;
		private string _Comment;
		private bool _IsLangNeutral;
		private DynamicMatch _DynamicMatch;
		/// <summary>
		/// Computed lazily by the MatchType property; the CaseSensitiveName setter resets it to
		/// Unknown to force a recomputation.
		/// </summary>
		private TemplateMatchType _MatchType;
        private ExpansionTriggerOption _ExpansionTrigger;
        private bool _CaseSensitiveName;
		private TemplateCategory _Category;
		private TemplateDataCollection _Items;
		/// <summary>
		/// -1 is the initial value in both constructors and also the XML DefaultValue.
		/// </summary>
		private int _OptSubIndex;
        private bool _IsMultiFile;
        private bool _SuppressFormatting;

		public Template()
		{
			_Name = string.Empty;
			_Comment = string.Empty;
			_ExpansionTrigger = ExpansionTriggerOption.Primary;
            _CaseSensitiveName = true;
            _Category = null;
			_Items = new TemplateDataCollection();
			_OptSubIndex = -1;
            _IsMultiFile = false;
            _SuppressFormatting = false;
		}
        /// <summary>
        /// A null name throws. Fields not assigned here keep their language defaults, such as false
        /// and null.
        /// </summary>
        public Template(string name)
        {
            if (name == null)
                throw new ArgumentNullException("name");

			_Name = name;
			_Comment = string.Empty;
            _ExpansionTrigger = ExpansionTriggerOption.Primary;
			_Items = new TemplateDataCollection();
			_OptSubIndex = -1;
        }

        /// <summary>
        /// Reads the same keys that GetObjectData writes. _IsMultiFile and the formatting flag may
        /// be absent from older data, so each is read only after HasMember finds its key, and
        /// otherwise it stays false. Every other key must be present or the Get call throws.
        /// </summary>
        private Template(SerializationInfo info, StreamingContext context)
		{
			_Name = (string)info.GetString("_Name");
			_Comment = (string)info.GetString("_Comment");
			_ExpansionTrigger = (ExpansionTriggerOption)info.GetValue("_ExpansionTrigger", typeof(ExpansionTriggerOption));
			_CaseSensitiveName = (bool)info.GetBoolean("_CaseSensitiveName");
			_Category = info.GetValue("_Category", typeof(TemplateCategory)) as TemplateCategory;
            try
            {
                //This value isn't present in older templates.  Unfortunately, the GetBoolean will throw an exception so we need 
                //to test to see if they key is present before trying to read it.
                if (HasMember(info, "_IsMultiFile"))
                    _IsMultiFile = info.GetBoolean("_IsMultiFile");
            }
            catch(SerializationException ex)
            {
                _IsMultiFile = false;
            }
            try
            {
                //This value isn't present in older templates.  Unfortunately, the GetBoolean will throw an exception so we need 
                //to test to see if they key is present before trying to read it.
                if (HasMember(info, StrSuppressFormatting))
                    _SuppressFormatting = (bool)info.GetBoolean(StrSuppressFormatting);
            }
            catch(SerializationException ex)
            {
                _SuppressFormatting = false;
            }
            _Items = info.GetValue("_Items", typeof(TemplateDataCollection)) as TemplateDataCollection;
			_OptSubIndex = (int)info.GetInt32("OptSubIndex");
		}
		/// <summary>
		/// Scans all stored entries one by one, comparing names case-sensitively with the
		/// culture-aware string.Compare.
		/// </summary>
		private bool HasMember(SerializationInfo info, string memberName)
		{
			SerializationInfoEnumerator infoEnumerator = info.GetEnumerator();
			while(infoEnumerator.MoveNext())
			{
				if(string.Compare(infoEnumerator.Name, memberName) == 0)
					return true;
			}
			return false;
		}
		#endregion

        public override string ToString()
        {
            return _Name;
        }

        /// <summary>
        /// Removes as many characters to the left of the caret as the template name has.
        /// </summary>
        public void DeleteTemplateChars(EnvDTE.EditPoint caret)
        {
            SolriNex.Documents.DeleteCharsLeft(caret, _Name.Length);
        }

		/// <summary>
		/// Checks the items in collection order and returns the first whose context matches;
		/// returns null when none matches or the collection is empty.
		/// </summary>
		public TemplateData FirstItemInContext()
		{
			for(int i = 0;i < _Items.Count; i++)
			{
				TemplateData data = _Items[i];
				if(data.ContextMatches())
                    return data;
			}

			return null;
		}

		/// <summary>
		/// Acts only on a dynamic template that already has a DynamicMatch, and the same holds for
		/// DeclareDynamicNamespaces.
		/// </summary>
		public void PrepareForExpansion()
		{
			if (_MatchType == TemplateMatchType.Dynamic && _DynamicMatch != null)
                _DynamicMatch.PrepareForExpansion();
		}
		public void DeclareDynamicNamespaces()
		{
			if (_MatchType == TemplateMatchType.Dynamic && _DynamicMatch != null)
				_DynamicMatch.DeclareNamespaces();
		}
		/// <summary>
		/// Reuses an existing DynamicMatch if there is one, and rebuilds its sequence from the
		/// current name starting at the given '?' index, honoring case sensitivity.
		/// </summary>
		private void BuildMatchSequence(int nextQuestionMark)
		{
			if (_DynamicMatch == null)
				_DynamicMatch = new DynamicMatch(_Name);
			_DynamicMatch.BuildMatchSequence(_Name, nextQuestionMark, _CaseSensitiveName);
		}
		/// <summary>
		/// An exact name match succeeds for any template, ignoring case when CaseSensitiveName is
		/// false; for a dynamic template it also discards and rebuilds the DynamicMatch. Otherwise
		/// a static template fails and a dynamic one defers to DynamicMatch.Matches.
		/// </summary>
		public bool NameMatches(string name)
		{
			if (string.Compare(_Name, name, !_CaseSensitiveName) == 0)
			{
				if (MatchType == TemplateMatchType.Dynamic)
				{
					_DynamicMatch = null;
					BuildDynamicMatch();
				}
				return true;
			}
			if (MatchType == TemplateMatchType.Static)
				return false;
			return _DynamicMatch.Matches(name, _Name, _CaseSensitiveName);
		}
		public void SetName(string value)
		{
			_Name = value;
		}
		/// <summary>
		/// A Primary-only template rejects the secondary trigger and a Secondary-only one rejects
		/// the primary; Both, or any other option, accepts either trigger.
		/// </summary>
		public bool TriggerMatches(bool isSecondaryTrigger)
		{
			if ((ExpansionTrigger == ExpansionTriggerOption.Primary && isSecondaryTrigger)
				|| (ExpansionTrigger == ExpansionTriggerOption.Secondary && !isSecondaryTrigger))
				return false;
			return true;
		}
		#region properties, Inline members, and helpers
		[XmlAttribute]
		public string Name
		{
			get { return _Name; }
			set { _Name = value; }
		}
        [XmlElement]
        [DefaultValue("")]
        public string Comment
        {
            get { return _Comment; }
            set { _Comment = value; }
        }
		[DefaultValue(ExpansionTriggerOption.Primary)]
        [XmlAttribute]
        public ExpansionTriggerOption ExpansionTrigger
		{
			get { return _ExpansionTrigger; }
			set { _ExpansionTrigger = value; }
		}
		[DefaultValue(true)]
        [XmlAttribute]
		public bool CaseSensitiveName
		{
			get { return _CaseSensitiveName; }
			set
			{
				// Assigning the same value keeps the cached match type. A real change resets it to
				// Unknown, so the next MatchType read rebuilds the dynamic match under the new
				// case rule.
				if(_CaseSensitiveName == value)
					return;

				_MatchType = TemplateMatchType.Unknown;
				_CaseSensitiveName = value;
			}
		}
		[XmlElement(ElementName="Expansion")]
		public TemplateDataCollection Items
		{
			get { return _Items; }
			set { _Items = value; }
		}
        [XmlAttribute]
        [DefaultValue(false)]
        public bool IsMultiFile
        {
            get { return _IsMultiFile; }
            set { _IsMultiFile = value; }
        }
		[XmlIgnore]
		public TemplateCategory Category
		{
			get { return _Category; }
			set { _Category = value; }
		}
		[XmlIgnore]
		public bool IsPrimaryTriggered
		{
			get
			{
				return _ExpansionTrigger == ExpansionTriggerOption.Primary
					|| _ExpansionTrigger == ExpansionTriggerOption.Both;
			}
		}
		[XmlIgnore]
		public bool IsSecondaryTriggered
		{
			get
			{
				return _ExpansionTrigger == ExpansionTriggerOption.Secondary
					|| _ExpansionTrigger == ExpansionTriggerOption.Both;
			}
		}
        [XmlIgnore]
        public string DescriptiveName
        {
			get
			{
	            // Dynamic templates show the matching name followed by the raw name in
	            // parentheses, so MatchingName "abc" with Name "a?" gives "abc (a?)".
	            if (MatchType == TemplateMatchType.Dynamic)
                    return MatchingName + " (" + Name + ")";
                else
                    return Name;
			}
        }
		[XmlIgnore]
		public string MatchingName
		{
			get
			{
				// Joins the parts of OriginalSequence in order, replacing each part that starts
				// with "?" by the KeySequence entry at the same index. With no sequence the result
				// is empty, and static templates return the name unchanged.
				if (MatchType == TemplateMatchType.Dynamic)
				{
					string name = string.Empty;
					if (_DynamicMatch != null && _DynamicMatch.OriginalSequence != null)
						for (int index = 0; index < _DynamicMatch.OriginalSequence.Length; index++)
							if (_DynamicMatch.OriginalSequence[index].StartsWith("?"))
								name += _DynamicMatch.KeySequence[index];
							else
								name += _DynamicMatch.OriginalSequence[index];
					return name;
				}
				else
					return _Name;
			}
		}
		[XmlIgnore]
		public string ActionHint
		{
			// Without a category the hint is an empty string, and ActionHintColor likewise gives
			// Color.Empty.
			get{return _Category != null ? _Category.ActionHint : ""; }
		}
		[XmlIgnore]
		public Color ActionHintColor
		{
			get {return _Category != null ? _Category.ActionHintColor : Color.Empty; }
		}

		[XmlIgnore]
		public TemplateMatchType MatchType
		{
			get
			{
				// Recomputed on the first read after the value becomes Unknown. A '?' in the name
				// builds a DynamicMatch and makes the template Dynamic; otherwise it is Static.
				// Example: for "prop?", IndexOf('?') is 4, so the match sequence is built from
				// index 4.
				if (_MatchType == TemplateMatchType.Unknown)
				{
					BuildDynamicMatch();
					if (_DynamicMatch != null)
						_MatchType = TemplateMatchType.Dynamic;
					else
						_MatchType = TemplateMatchType.Static;
				}
				return _MatchType;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[XmlIgnore]
		public DynamicMatch DynamicMatch
		{
			get
			{
				// Built on demand, and it stays null for a name without '?'.
				if (_DynamicMatch == null)
					BuildDynamicMatch();
				return _DynamicMatch;
			}
		}
		[XmlIgnore]
		public bool IsLangNeutral
		{
			get { return _IsLangNeutral; }
			set { _IsLangNeutral = value; }
		}
        [DefaultValue(false)]
        [XmlAttribute]
        public bool SuppressFormatting
        {
            get { return _SuppressFormatting; }
            set { _SuppressFormatting = value; }
        }
        
        [XmlAttribute]
		[DefaultValue(-1)]
		public int OptSubIndex
		{
			get { return _OptSubIndex; }
			set { _OptSubIndex = value; }
		}
		[XmlIgnore]
		public bool Enabled
		{
			get
			{
				// A template is disabled only when it belongs to a category that is disabled; a
				// template without a category is always enabled.
				if (_Category != null && !_Category.Enabled)
					return false;
				else
					return true;
			}
		}

		private void BuildDynamicMatch()
		{
			// Passes the index of the first '?' to BuildMatchSequence; a name without '?' leaves
			// _DynamicMatch as it was.
			int nextOptional = _Name.IndexOf('?');
			if (nextOptional >= 0)
				BuildMatchSequence(nextOptional);
		}
		private Template MakeCopyWithoutData()
		{
            // Copies the name, the language-neutral flag, the comment, the trigger and the
            // multi-file and formatting flags into a template whose item list is empty; every
            // other field keeps the value the Template(string) constructor gives it.
            return new Template(_Name)
            {
                IsLangNeutral = _IsLangNeutral,
                Comment = _Comment,
                ExpansionTrigger = _ExpansionTrigger,
                IsMultiFile = _IsMultiFile,
                SuppressFormatting = _SuppressFormatting
            };
		}
		private Template MakeCopyWithData(int dataIndex)
		{
			Template newTemplate = MakeCopyWithoutData();
			// dataIndex must be a valid index into Items; the copy holds only a clone of that one
			// item.
			newTemplate.Items.Add(_Items[dataIndex].Clone());
			return newTemplate;
		}
		private Template MakeCopyWithAllData()
		{
			Template newTemplate = MakeCopyWithoutData();
			newTemplate.CopyExpansionsFrom(this);
			return newTemplate;
		}
		public void CopyExpansionsFrom(Template template)
		{
			// Appends clones of the source's items after any items already present; a null source
			// adds nothing.
			if (template == null)
				return;
			foreach (TemplateData data in template.Items)
				this._Items.Add(data.Clone());
		}
		#endregion

		#region ISerializable
		/// <summary>
		/// The keys written here must match the ones the deserialization constructor reads, and
		/// Items is resorted in place each time this runs, before it is stored.
		/// </summary>
		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			info.AddValue("_Name", _Name);
			info.AddValue("_Comment", _Comment);
			info.AddValue("_ExpansionTrigger", _ExpansionTrigger);
			info.AddValue("_CaseSensitiveName", _CaseSensitiveName);
			info.AddValue("_Category", _Category);
			info.AddValue("_IsMultiFile", _IsMultiFile);
            info.AddValue(StrSuppressFormatting, _SuppressFormatting);
			_Items.Resort();
			info.AddValue("_Items", _Items);
			info.AddValue("OptSubIndex", _OptSubIndex);
		}
		#endregion
	
		#region IComparable
		/// <summary>
		/// Comparing with null returns -1, and only an object of exactly type Template is accepted,
		/// so a subclass instance throws. Ties are broken in this order: the language-neutral flag
		/// (a neutral template compares greater), then multi-file and then suppress-formatting
		/// (false before true for both). After that come names compared ignoring case; names equal
		/// ignoring case put a case-sensitive template first, and then fall back to culture-aware
		/// CompareTo.
		/// </summary>
		int IComparable.CompareTo(object obj)
		{
			if (obj == null)
				return -1;

			if (obj.GetType() != typeof(Template))
				throw new ArgumentException(string.Format("obj must be of type \"{0}\"", typeof(Template).FullName), "obj");

			Template other = (Template)obj;

			// Language-neutral templates come before language templates
			if (_IsLangNeutral && !other._IsLangNeutral)
				return 1;
			else if (!_IsLangNeutral && other._IsLangNeutral)
				return -1;

			// Non-Multi-File templates come before Multi-File templates
			if (!_IsMultiFile && other._IsMultiFile)
				return -1;
			else if (_IsMultiFile && !other._IsMultiFile)
				return 1;

			// Non-Suppress Formatting templates come before Suppress Formatting templates
			if (!_SuppressFormatting && other._SuppressFormatting)
				return -1;
			else if (_SuppressFormatting && !other._SuppressFormatting)
				return 1;

			// Sort by name
			if (string.Compare(_Name, other._Name, true) == 0)
			{
				// Case-sensitive names come first
				if (_CaseSensitiveName && !other._CaseSensitiveName)
					return -1;
				else if (other._CaseSensitiveName && !_CaseSensitiveName)
					return 1;
				
				// Sort on case
				return _Name.CompareTo(other.Name);
			}
			else // Names don't match ignoring case
				return _Name.CompareTo(other.Name);
		}

		#endregion

		#region ICloneable
		/// <summary>
		/// Same as the private copy helper: only the item at dataIndex is cloned into the result.
		/// </summary>
		public Template Clone(int dataIndex)
		{
			return MakeCopyWithData(dataIndex);
		}
		public Template Clone()
		{
			return MakeCopyWithAllData();
		}
		object ICloneable.Clone()
		{
			return Clone();
		}
		[Obsolete("Use Template.Clone()")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Template Duplicate()
		{
			return Clone();
		}
		[Obsolete("Use Template.Clone(Int32)")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Template Duplicate(int dataIndex)
		{
			return Clone(dataIndex);
		}
		#endregion

	}
}
