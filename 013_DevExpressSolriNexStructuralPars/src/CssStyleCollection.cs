/*
 * Indexes CSS style rules by the lowercased path of the file that holds them and by selector name,
 * and answers lookups for a page by class or by id. Class and id entries live in two separate
 * two-level dictionaries (file path, then selector name, then a collection of rules), each created
 * on first use. Add files a rule into them, Remove drops one file's entries, and Clear empties
 * both. A lookup searches the page's own file, then its included style sheets, then its master
 * page chain, and returns the selectors that match, optionally filtered by an ancestor name.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;

namespace DevExpress.SolriNex.StructuralParser {
	public class CssStyleCollection {
		#region StyleCollection
		/// <summary>
		/// Holds the rules filed under one selector key; subclasses decide which selectors of those
		/// rules answer a query.
		/// </summary>
		private abstract class StyleCollection {
			private IElementCollection _Styles;

			/// <summary>
			/// The list is created on first access, so a collection that only gets queried still
			/// returns an empty enumeration rather than failing.
			/// </summary>
			private IElementCollection Styles {
				get {
					if (_Styles == null) {
						_Styles = new IElementCollection();
					}

					return _Styles;
				}
			}

			public void Add(ICssStyleRule style) {
				Styles.Add(style);
			}

			/// <summary>
			/// Returns matching selectors, not rules: a rule with two matching selectors
			/// contributes both, and null rules, selector lists and selectors are skipped.
			/// </summary>
			public IElementCollection GetStyles(string styleIdentifier, string ancestorName) {
				IElementCollection result = new IElementCollection();

				foreach (IElement element in Styles) {
					ICssStyleRule style = element as ICssStyleRule;

					if (style != null) {
						ICssSelectorCollection selectors = style.Selectors;

						if (selectors != null) {
							foreach (ICssSelector selector in selectors) {
								if (selector != null && IsRequiredSelector(selector, styleIdentifier, ancestorName)) {
									result.Add(selector);
								}
							}
						}
					}
				}

				return result;
			}

			protected abstract bool IsRequiredSelector(ICssSelector selector, string identifier, string ancestorName);
		}
		#endregion

		#region ClassStyleCollection
		class ClassStyleCollection: StyleCollection {
			/// <summary>
			/// The class name must equal the identifier, and an empty ancestor means no further
			/// filter. Example: identifier "btn" with ancestor "div" accepts a selector whose class
			/// name is "btn" and whose name selector is "div", and rejects one whose name selector
			/// is "span".
			/// </summary>
			protected override bool IsRequiredSelector(ICssSelector selector, string identifier, string ancestorName) {
				if (LiteModelUtils.GetCssClassSelectorName(selector) != identifier) {
					return false;
				}

				if (String.IsNullOrEmpty(ancestorName)) {
					return true;
				}

				return LiteModelUtils.GetCssNameSelectorName(selector) == ancestorName;
			}
		}
		#endregion

		#region IdStyleCollection
		class IdStyleCollection : StyleCollection {
			/// <summary>
			/// Same test as the class version, but the identifier is compared with the hash (id)
			/// name of the selector.
			/// </summary>
			protected override bool IsRequiredSelector(ICssSelector selector, string identifier, string ancestorName) {
				if (LiteModelUtils.GetCssHashSelectorName(selector) != identifier) {
					return false;
				}

				if (String.IsNullOrEmpty(ancestorName)) {
					return true;
				}

				return LiteModelUtils.GetCssNameSelectorName(selector) == ancestorName;
			}
		}
		#endregion

		#region StyleSheet
		/// <summary>
		/// Maps a selector name to its rules, using the default case-sensitive string comparer.
		/// </summary>
		class StyleSheet: Dictionary<string, StyleCollection> {
		}
		#endregion

		#region StyleSheetCollection
		/// <summary>
		/// Maps a lowercased file path to that file's sheet.
		/// </summary>
		class StyleSheetCollection: Dictionary<string, StyleSheet> {
		}
		#endregion

		StyleSheetCollection _ClassStyleSheets;
		StyleSheetCollection _IdStyleSheets;

		/// <summary>
		/// Walks the child chain to the first ClassName selector and returns its name; a null
		/// selector or a chain without one gives an empty string.
		/// </summary>
		string GetSelectorName(ICssSelector selector) {
			if (selector == null) {
				return String.Empty;
			}

			if (selector.SelectorType == CssSelectorType.ClassName) {
				return selector.Name;
			}

			return GetSelectorName(selector.ChildSelector);
		}

		/// <summary>
		/// Lowercasing here, and again in the path-keyed FindStyles, makes "Site.CSS" and
		/// "site.css" share one key; a null file or an empty path gives an empty string, which
		/// callers treat as nothing to store or find.
		/// </summary>
		string GetSourceFilePath(SourceFile file) {
			if (file == null) {
				return String.Empty;
			}

			string result = file.FilePath;

			if (String.IsNullOrEmpty(result)) {
				return String.Empty;
			}

			return result.ToLower();
		}

		/// <summary>
		/// Non-ASP files give null, which the StringCollection overload treats as nothing to
		/// search.
		/// </summary>
		StringCollection GetIncludedStyleSheetFiles(ISourceFile file) {
			IAspSourceFile aspFile = file as IAspSourceFile;

			if (aspFile == null) {
				return null;
			}

			return aspFile.IncludedStyleSheetFiles;
		}

		IElementCollection FindStyles(ISourceFile file, StyleSheetCollection styleSheets, string styleIdentifier, string ancestorName) {
			return FindStyles(file, styleSheets, styleIdentifier, ancestorName, new List<ISourceFile>());
		}

		/// <summary>
		/// Results join in order: the file's own sheet, then the first included sheet with matches,
		/// then the master page chain. Example: page A with master B whose master is A again: A is
		/// recorded, B is searched, B is recorded, and B's master A is already in checkedFiles, so
		/// the walk stops after two files.
		/// </summary>
		IElementCollection FindStyles(ISourceFile file, StyleSheetCollection styleSheets, string styleIdentifier, string ancestorName, List<ISourceFile> checkedFiles) {
			IElementCollection result = new IElementCollection();

			IElementCollection temp = FindStyles(GetSourceFilePath(file as SourceFile), styleSheets, styleIdentifier, ancestorName);

			if (temp != null && temp.Count != 0) {
				result.AddRange(temp);
			}

			temp = FindStyles(GetIncludedStyleSheetFiles(file), styleSheets, styleIdentifier, ancestorName);

			if (temp != null && temp.Count != 0) {
				result.AddRange(temp);
			}

			// Recording the file before following its master is what stops a page that names
			// itself or a cycle as master.
			checkedFiles.Add(file);

			ISourceFile masterPageFile = LiteModelUtils.GetMasterPageFile(file);

			if (masterPageFile == null) {
				return result;
			}

			if (checkedFiles.Contains(masterPageFile)) {
				return result;
			}

			temp = FindStyles(masterPageFile, styleSheets, styleIdentifier, ancestorName, checkedFiles);

			if (temp != null && temp.Count != 0) {
				result.AddRange(temp);
			}

			return result;
		}

		/// <summary>
		/// The first included file that yields a match wins, and later included sheets are not
		/// consulted; an empty identifier gives null.
		/// </summary>
		IElementCollection FindStyles(StringCollection files, StyleSheetCollection styleSheets, string styleIdentifier, string ancestorName) {
			if (files == null || files.Count == 0 || String.IsNullOrEmpty(styleIdentifier)) {
				return null;
			}

			foreach (string filePath in files) {
				IElementCollection styles = FindStyles(filePath, styleSheets, styleIdentifier, ancestorName);

				if (styles != null && styles.Count != 0) {
					return styles;
				}
			}

			return null;
		}

		/// <summary>
		/// Any missing level (no path, no sheet, an empty sheet, no collection for the identifier)
		/// gives null rather than an empty collection.
		/// </summary>
		IElementCollection FindStyles(string filePath, StyleSheetCollection styleSheets, string styleIdentifier, string ancestorName) {
			if (String.IsNullOrEmpty(filePath)) {
				return null;
			}

			string key = filePath.ToLower();

			if (!styleSheets.ContainsKey(key)) {
				return null;
			}

			StyleSheet styleSheet = styleSheets[key];

			if (styleSheet == null || styleSheet.Count == 0) {
				return null;
			}

			if (!styleSheet.ContainsKey(styleIdentifier)) {
				return null;
			}

			StyleCollection styles = styleSheet[styleIdentifier];

			if (styles == null) {
				return null;
			}

			return styles.GetStyles(styleIdentifier, ancestorName);
		}

		IElementCollection FindStylesByClassName(ISourceFile file, string styleName, string ancestorName) {
			return FindStyles(file, ClassStyleSheets, styleName, ancestorName);
		}

		IElementCollection FindStylesById(ISourceFile file, string id, string ancestorName) {
			return FindStyles(file, IdStyleSheets, id, ancestorName);
		}

		/// <summary>
		/// The file key comes from the rule's FirstFile, so a rule without a SourceFile path is not
		/// stored. A sheet and a collection are created on demand; if the existing collection under
		/// the name is of the other kind, the cast gives null and the rule is not added.
		/// </summary>
		void AddStyle<T>(StyleSheetCollection styleSheets, ICssStyleRule style, string selectorName) where T : StyleCollection, new() {
			if (style == null || String.IsNullOrEmpty(selectorName)) {
				return;
			}

			string filePath = GetSourceFilePath(style.FirstFile as SourceFile);

			if (String.IsNullOrEmpty(filePath)) {
				return;
			}

			StyleSheet styleSheet;

			if (styleSheets.ContainsKey(filePath)) {
				styleSheet = styleSheets[filePath];
			} else {
				styleSheet = new StyleSheet();
				styleSheets.Add(filePath, styleSheet);
			}

			T styleCollection;

			if (styleSheet.ContainsKey(selectorName)) {
				styleCollection = styleSheet[selectorName] as T;
			} else {
				styleCollection = new T();
				styleSheet.Add(selectorName, styleCollection);
			}

			if (styleCollection != null) {
				styleCollection.Add(style);
			}
		}

		void AddIdStyle(ICssStyleRule style, ICssSelector selector) {
			AddStyle<IdStyleCollection>(IdStyleSheets, style, LiteModelUtils.GetCssHashSelectorName(selector));
		}

		void AddClassStyle(ICssStyleRule style, ICssSelector selector) {
			AddStyle<ClassStyleCollection>(ClassStyleSheets, style, LiteModelUtils.GetCssClassSelectorName(selector));
		}

		bool IsIdStyle(ICssSelector selector) {
			return !String.IsNullOrEmpty(LiteModelUtils.GetCssHashSelectorName(selector));
		}

		bool IsClassStyle(ICssSelector selector) {
			return !String.IsNullOrEmpty(LiteModelUtils.GetCssClassSelectorName(selector));
		}

		void ClearStyleSheetCollection(StyleSheetCollection styleSheets) {

			if (styleSheets == null) {
				return;
			}

			Dictionary<string, StyleSheet>.KeyCollection keys = styleSheets.Keys;

			if (keys == null || keys.Count == 0) {
				return;
			}

			StyleSheet styleSheet;

			foreach (string key in keys) {
				styleSheet = styleSheets[key];

				if (styleSheet != null) {
					styleSheet.Clear();
					styleSheet = null;
				}
			}

			styleSheets.Clear();
			styleSheets = null;
		}

		/// <summary>
		/// For each top-level selector, its child chain is walked breadth-first, and every
		/// ClassName or Hash link files the rule under the top selector's Name in the class or id
		/// sheets. The rule is then filed again under the name LiteModelUtils derives, so one rule
		/// can appear under several keys, or more than once under one key.
		/// </summary>
		public void Add(ICssStyleRule style) {
			if (style == null) {
				return;
			}

			ICssSelectorCollection selectors = style.Selectors;

			if (selectors == null) {
				return;
			}

			Queue<ICssSelector> queue;
			ICssSelector selector;

			foreach (ICssSelector topParentSelector in selectors) {

				if (topParentSelector == null) {
					continue;
				}

				queue = new Queue<ICssSelector>();
				queue.Enqueue(topParentSelector);

				while (queue.Count > 0) {
					selector = queue.Dequeue();

					if (selector == null) {
						continue;
					}

					if (selector.SelectorType == CssSelectorType.ClassName) {
						AddStyle<ClassStyleCollection>(ClassStyleSheets, style, topParentSelector.Name);
					} else if (selector.SelectorType == CssSelectorType.Hash) {
						AddStyle<IdStyleCollection>(IdStyleSheets, style, topParentSelector.Name);
					}

					if (selector.ChildSelector != null) {
						queue.Enqueue(selector.ChildSelector);
					}
				}

				// Id is tested first, so a top selector with both an id and a class name goes only
				// to the id sheets in this step.
				if (IsIdStyle(topParentSelector)) {
					AddIdStyle(style, topParentSelector);
				} else if (IsClassStyle(topParentSelector)) {
					AddClassStyle(style, topParentSelector);
				}
			}
		}

		/// <summary>
		/// Drops the whole sheet of that file from both kinds; other files' entries stay.
		/// </summary>
		public void Remove(SourceFile file) {
			string filePath = GetSourceFilePath(file);

			if (String.IsNullOrEmpty(filePath)) {
				return;
			}

			if (ClassStyleSheets.ContainsKey(filePath)) {
				ClassStyleSheets.Remove(filePath);
			}

			if (IdStyleSheets.ContainsKey(filePath)) {
				IdStyleSheets.Remove(filePath);
			}
		}

		/// <summary>
		/// The backing fields are passed, so dictionaries never used are not created here; the
		/// emptied dictionaries stay assigned and are reused by later Add calls.
		/// </summary>
		public void Clear() {
			ClearStyleSheetCollection(_ClassStyleSheets);
			ClearStyleSheetCollection(_IdStyleSheets);
		}

		public IElementCollection FindStyles(ISourceFile file, string styleIdentifier, CssStyleFindingMode mode) {
			return FindStyles(file, styleIdentifier, String.Empty, mode);
		}

		/// <summary>
		/// An empty ancestor name means no ancestor filter; modes other than ByClassName and ById
		/// return null.
		/// </summary>
		public IElementCollection FindStyles(ISourceFile file, string styleIdentifier, string ancestorName, CssStyleFindingMode mode) {

			switch (mode) {
				case CssStyleFindingMode.ByClassName:
					return FindStylesByClassName(file, styleIdentifier, ancestorName);
				case CssStyleFindingMode.ById:
					return FindStylesById(file, styleIdentifier, ancestorName);
			}

			return null;
		}

		StyleSheetCollection ClassStyleSheets {
			get {
				if (_ClassStyleSheets == null) {
					_ClassStyleSheets = new StyleSheetCollection();
				}

				return _ClassStyleSheets;
			}
		}

		StyleSheetCollection IdStyleSheets {
			get {
				if (_IdStyleSheets == null) {
					_IdStyleSheets = new StyleSheetCollection();
				}

				return _IdStyleSheets;
			}
		}
	}
}
