/*
 * Loads a syntax-highlighting language definition from a file, lets callers append single-line
 * highlighted blocks to it, and hands the result to a syntax document's parser. Every constructor
 * and the FileName setter go through the virtual Initialize, which replaces the loaded Language,
 * so blocks added before a reload are lost with the old object. When the file does not exist,
 * Language is null and AddBlock and ApplyTo do nothing. LanguageSyntaxExtension builds the
 * definition path from a language identifier instead of taking a file name.
 */
using System;
using System.IO;
using System.Drawing;
using System.Security.Permissions;

using DevExpress.ZenmeRix.Controls.Compona.SourceCode;
using DevExpress.ZenmeRix.Controls.Compona.Windows.Forms;

namespace DevExpress.SolriNex.Core {
    public class SyntaxExtension {
        string _FileName;
        Language _Language;
        /// <summary>
        /// Loads nothing, because the name is empty; derived classes then call Initialize again
        /// with their own path.
        /// </summary>
        protected SyntaxExtension() {
            Initialize(string.Empty);
        }

        public SyntaxExtension(string fileName) {
            if(fileName == null)
                fileName = string.Empty;
            Initialize(fileName);
        }


        /// <summary>
        /// This is called from constructors, so an override runs before a derived constructor body.
        /// A null name throws. An empty name skips the permission demand and, because File.Exists
        /// is false for it, leaves Language null. A non-empty name demands read permission first,
        /// so a caller without that permission gets a security exception before any file access.
        /// </summary>
        protected virtual void Initialize(string fileName) {
            if(fileName == null)
                throw new ArgumentNullException("fileName");
            _FileName = fileName;
            if (_FileName.Length != 0) {
                FileIOPermission ioPermission = new FileIOPermission(FileIOPermissionAccess.Read, _FileName);
                ioPermission.Demand();
            }
            if (File.Exists(_FileName)) {
                SyntaxLoader loader = new SyntaxLoader();
                _Language = loader.Load(fileName);
            }
            else {
                _Language = null;
            }
        }
        /// <summary>
        /// The Char and string overloads only turn characters into one-character strings and pass
        /// empty escapes to the full five-argument overload.
        /// </summary>
        public void AddBlock(Char start, Char end, Color color) {
            AddBlock(start.ToString(), string.Empty, end.ToString(), string.Empty, color);
        }
        public void AddBlock(Char start, string end, Color color) {
            AddBlock(start.ToString(), string.Empty, end, string.Empty, color);
        }
        public void AddBlock(string start, Char end, Color color) {
            AddBlock(start, string.Empty, end.ToString(), string.Empty, color);
        }
        public void AddBlock(string start, string end, Color color) {
            AddBlock(start, string.Empty, end, string.Empty, color);
        }
        public void AddBlock(Char start, string startEscape, Char end, string endEscape, Color color) {
            AddBlock(start.ToString(), startEscape, end.ToString(), endEscape, color);
        }
        public void AddBlock(Char start, string startEscape, string end, string endEscape, Color color) {
            AddBlock(start.ToString(), startEscape, end, endEscape, color);
        }
        public void AddBlock(string start, string startEscape, Char end, string endEscape, Color color) {
            AddBlock(start, startEscape, end.ToString(), endEscape, color);
        }

        /// <summary>
        /// Builds a non-multiline block with one scope running from the start pattern to the end
        /// pattern. An escape string is given to a pattern only when it is non-empty, so null and
        /// empty behave the same. One bold TextStyle in the given color is shared by the scope and
        /// the block, and the block is added to the main block of the loaded Language object
        /// itself.
        /// </summary>
        public void AddBlock(string start, string startEscape, string end, string endEscape, Color color) {
            if (_Language == null)
                return;
            BlockType block = new BlockType();
            block.MultiLine = false;
            Scope titleScope = new Scope();
            Pattern startPattern;
            if (startEscape == null || startEscape == string.Empty)
                startPattern = new Pattern(start, false, false, false);
            else
                startPattern = new Pattern(start, false, false, false, startEscape);
            Pattern endPattern;
            if (endEscape == null || endEscape == string.Empty)
                endPattern = new Pattern(end, false, false, false);
            else
                endPattern = new Pattern(end, false, false, false, endEscape);
            titleScope.Start = startPattern;
            titleScope.EndPatterns.Add(endPattern);
            block.ScopePatterns.Add(titleScope);

            #region text style
            TextStyle style = new TextStyle();
            style.Bold = true;
            style.ForeColor = (Color)color;
            titleScope.Style = style;
            block.Style = style;
            #endregion
            _Language.MainBlock.ChildBlocks.Add(block);
        }

        /// <summary>
        /// Initializes the document's parser with the loaded language, and does nothing when no
        /// language was loaded.
        /// </summary>
        public void ApplyTo(SyntaxDocument doc) {
            if (_Language == null)
                return;
            doc.Parser.Init(_Language);
        }

        public void ApplyTo(SyntaxBoxControl control) {
            ApplyTo(control.Document);
        }

        #region Inline Members
        public string FileName {
            get { return _FileName; }
            // A null value becomes empty, and every assignment, even of the same name, reloads the
            // language from disk.
            set {
                if (value == null)
                    value = string.Empty;
                Initialize(value);
            }
        }
        public Language Language {
            get { return _Language; }
        }
        #endregion
    }

    public class LanguageSyntaxExtension : SyntaxExtension {
        /// <summary>
        /// Slashes are removed before the identifier becomes a file name, and ChangeExtension
        /// replaces any existing extension. For example, "C/C++" becomes "CC++.syn" and "A.B"
        /// becomes "A.syn", both under the settings install path.
        /// </summary>
        public LanguageSyntaxExtension(string languageID)
            : base() {
            languageID = languageID.Replace("/", string.Empty);
            string filename = System.IO.Path.Combine(SolriNex.Options.Paths.SettingsInstallPath, languageID);
            filename = System.IO.Path.ChangeExtension(filename, ".syn");
            Initialize(filename);
        }

    }
}
