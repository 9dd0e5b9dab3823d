// Stand-in of the shell's Fonts and Colors: the Text Editor's category (the editor font and its items' default
// colours) registered under the registry's FontAndColors key, its defaults as the text manager provides them, and the
// font and colour storage (IVsFontAndColorStorage) that keeps what the user sets (Tools, Options, Fonts and Colors).
using System;
using System.Collections.Generic;
using System.Drawing;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;
using Microsoft.Win32;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class FontsAndColors : HostObject {
		public static readonly Guid TextEditorCategory = new Guid("A27B4E24-A735-4d1d-B8E7-9716E1E3D8E0");
		const int E_FAIL = unchecked((int)0x80004005);
		/// <summary>A colour that is the plain text's (the dialog's "Automatic"): an index into the editor's colours.</summary>
		const uint PlainTextBackground = 0x01000000 | (uint)COLORINDEX.CI_USERTEXT_BK;
		readonly Dictionary<Guid, Category> _Categories = new Dictionary<Guid, Category>();
		Category _Open;

		public FontsAndColors(string version) : base(typeof(IVsFontAndColorStorage)) {
			Category editor = new Category("Text Editor", TextEditorCategory, "Consolas", 10);
			editor.Add("Plain Text", Color.Black, Color.White);
			editor.Add("Selected Text", Color.White, Color.FromArgb(51, 153, 255));
			editor.Add("Keyword", Color.Blue);
			editor.Add("Identifier", Color.Black);
			editor.Add("Comment", Color.Green);
			editor.Add("String", Color.FromArgb(163, 21, 21));
			editor.Add("Number", Color.Black);
			editor.Add("Operator", Color.Black);
			editor.Add("Preprocessor Keyword", Color.Blue);
			editor.Add("User Types", Color.FromArgb(43, 145, 175));
			editor.Add("XML Doc Comment", Color.Gray);
			editor.Add("XML Doc Tag", Color.Gray);
			editor.Add("Indicator Margin", Color.Black, Color.FromArgb(240, 240, 240));
			_Categories.Add(editor.ID, editor);
			foreach (Category category in _Categories.Values)
				Register(version, category);
		}
		/// <summary>
		/// The shell lists each category under its version's FontAndColors key: its id and the service whose
		/// defaults provider gives its items (the text manager's, for the editor).
		/// </summary>
		static void Register(string version, Category category) {
			string categoryId = category.ID.ToString("B").ToUpperInvariant(), provider = typeof(SVsTextManager).GUID.ToString("B").ToUpperInvariant();
			using (RegistryKey key = Registry.LocalMachine.CreateSubKey(@"Software\Microsoft\VisualStudio\" + version + @"\FontAndColors\" + category.Name)) {
				if ((key.GetValue("Category") as string) != categoryId)
					key.SetValue("Category", categoryId);
				if ((key.GetValue("Package") as string) != provider)
					key.SetValue("Package", provider);
			}
		}
		/// <summary>The defaults of a category (IVsFontAndColorDefaults), as its provider gives them; null for none.</summary>
		internal object GetDefaults(Guid category) {
			Category result;
			return _Categories.TryGetValue(category, out result) ? result.Proxy : null;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "OpenCategory":
					_Categories.TryGetValue((Guid)args[0], out _Open);
					result = _Open == null ? E_FAIL : 0;
					return true;
				case "CloseCategory":
					_Open = null;
					return true;
			}
			if (_Open == null) {
				result = E_FAIL;
				return name == "GetFont" || name == "GetItem" || name == "SetFont" || name == "SetItem";
			}
			switch (name) {
				case "GetFont":
					((FontInfo[])args[1])[0] = _Open.Font;
					return true;
				case "SetFont":
					_Open.Font = ((FontInfo[])args[0])[0];
					return true;
				case "GetItem":
					Item item = _Open.Find((string)args[0]);
					if (item == null)
						result = E_FAIL;
					else
						((ColorableItemInfo[])args[1])[0] = item.Value;
					return true;
				case "SetItem":
					item = _Open.Find((string)args[0]);
					if (item == null)
						result = E_FAIL;
					else
						item.Value = ((ColorableItemInfo[])args[1])[0];
					return true;
			}
			return false;
		}

		/// <summary>An item of a category: its defaults, and its colours as the user set them.</summary>
		sealed class Item {
			public AllColorableItemInfo Defaults;
			public ColorableItemInfo Value;
		}

		/// <summary>A category: its font and items, and its defaults (IVsFontAndColorDefaults) over them.</summary>
		sealed class Category : HostObject {
			readonly List<Item> _Items = new List<Item>();
			public readonly string Name;
			public readonly Guid ID;
			public FontInfo Font;

			public Category(string name, Guid id, string fontName, ushort fontSize) : base(typeof(IVsFontAndColorDefaults)) {
				Name = name;
				ID = id;
				Font = new FontInfo { bstrFaceName = fontName, wPointSize = fontSize, iCharSet = 1, bFaceNameValid = 1, bPointSizeValid = 1, bCharSetValid = 1 };
			}
			public void Add(string name, Color foreground) {
				Add(name, (uint)ColorTranslator.ToWin32(foreground), PlainTextBackground);
			}
			public void Add(string name, Color foreground, Color background) {
				Add(name, (uint)ColorTranslator.ToWin32(foreground), (uint)ColorTranslator.ToWin32(background));
			}
			void Add(string name, uint foreground, uint background) {
				ColorableItemInfo colours = new ColorableItemInfo { crForeground = foreground, crBackground = background, bForegroundValid = 1, bBackgroundValid = 1, bFontFlagsValid = 1 };
				_Items.Add(new Item {
					Defaults = new AllColorableItemInfo { Info = colours, bstrName = name, bstrLocalizedName = name, bNameValid = 1, bLocalizedNameValid = 1 },
					Value = colours
				});
			}
			public Item Find(string name) {
				return _Items.Find(delegate(Item item) { return item.Defaults.bstrName == name; });
			}
			protected override bool Call(string name, object[] args, out object result) {
				const int E_FAIL = unchecked((int)0x80004005);
				result = 0;
				switch (name) {
					case "GetCategoryName": args[0] = Name; return true;
					// The editor's category stands on no other.
					case "GetBaseCategory": args[0] = Guid.Empty; return true;
					case "GetPriority": args[0] = (ushort)0x100; return true;
					case "GetItemCount": args[0] = _Items.Count; return true;
					case "GetItem":
						int index = (int)args[0];
						if (index < 0 || index >= _Items.Count)
							result = E_FAIL;
						else
							((AllColorableItemInfo[])args[1])[0] = _Items[index].Defaults;
						return true;
					case "GetItemByName":
						Item item = Find((string)args[0]);
						if (item == null)
							result = E_FAIL;
						else
							((AllColorableItemInfo[])args[1])[0] = item.Defaults;
						return true;
				}
				return false;
			}
		}
	}
}
