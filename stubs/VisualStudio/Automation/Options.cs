// Stand-in of the host's Tools/Options pages as automation sees them (DTE.Properties[category, page]): each page
// keeps the values set on it; a name that was never set is unknown to it, as an unknown name is to the host.
using System;
using System.Collections;
using System.Collections.Generic;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte {
		readonly Dictionary<string, OptionsPage> _OptionsPages = new Dictionary<string, OptionsPage>(StringComparer.OrdinalIgnoreCase);
		public Properties get_Properties(string Category, string Page) {
			OptionsPage result;
			if (!_OptionsPages.TryGetValue(Category + "\\" + Page, out result)) {
				result = new OptionsPage(this);
				_OptionsPages[Category + "\\" + Page] = result;
			}
			return result;
		}
	}

	public sealed partial class OptionsPage : Properties {
		readonly Dte _DTE;
		readonly List<OptionsProperty> _Properties = new List<OptionsProperty>();
		public OptionsPage(Dte dte) {
			_DTE = dte;
		}
		public DTE DTE { get { return _DTE; } }
		public object Application { get { return _DTE; } }
		public object Parent { get { return _DTE; } }
		public int Count { get { return _Properties.Count; } }
		public IEnumerator GetEnumerator() {
			return _Properties.GetEnumerator();
		}
		/// <summary>A property by name or index; an unknown name gets a property that is known once a value is set.</summary>
		public Property Item(object index) {
			if (index is int)
				return _Properties[(int)index - 1];
			OptionsProperty result = _Properties.Find(delegate(OptionsProperty property) { return string.Equals(property.Name, (string)index, StringComparison.OrdinalIgnoreCase); });
			return result ?? new OptionsProperty(this, (string)index);
		}
		internal void Set(OptionsProperty property) {
			if (!_Properties.Contains(property))
				_Properties.Add(property);
		}
	}

	public sealed partial class OptionsProperty : Property {
		readonly OptionsPage _Page;
		readonly string _Name;
		object _Value;
		bool _IsSet;
		public OptionsProperty(OptionsPage page, string name) {
			_Page = page;
			_Name = name;
		}
		public string Name { get { return _Name; } }
		public object Value {
			get {
				if (!_IsSet)
					throw new ArgumentException("The page has no property '" + _Name + "'.", "index");
				return _Value;
			}
			set {
				_Value = value;
				_IsSet = true;
				_Page.Set(this);
			}
		}
		public void let_Value(object lppvReturn) {
			Value = lppvReturn;
		}
		public Properties Collection { get { return _Page; } }
		public Properties Parent { get { return _Page; } }
		public DTE DTE { get { return _Page.DTE; } }
		public object Application { get { return _Page.DTE; } }
	}
}
