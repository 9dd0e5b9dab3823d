/*
 * Reads and writes binary data while keeping strings in a separate table stream. The writer
 * replaces each string with an integer index into a LiteStringTable, and WriteTable later dumps
 * that table. The reader must call ReadTable before any ReadString, so that the indices resolve to
 * the same strings in the same order. Source files travel as their name string and are mapped back
 * to ISourceFile objects through a single supplied file, a name cache, or the project's
 * FindDiskFile. Both classes close the table stream when disposed.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.IO;
using DevExpress.Xml;

namespace DevExpress.SolriNex.StructuralParser
{
    internal class LiteDataReader : BinaryReader
    {
        private LiteStringTable _Strings;
        private BinaryReader _Table;
        private ProjectElement _Project;
        private Dictionary<string, ISourceFile> _FileTable;
        private ISourceFile _FirstFile;

        public LiteDataReader(Stream input, BinaryReader table) : this(input, table, null, null) {}
        public LiteDataReader(Stream input, BinaryReader table, ProjectElement project) : this(input, table, project, null) {}
        public LiteDataReader(Stream input, BinaryReader table, ProjectElement project, ISourceFileCollection files) : base(input)
        {
            _Strings = new LiteStringTable();
            _Table = table;
            _Project = project;
            _FileTable = new Dictionary<string, ISourceFile>();
            AddFiles(files);
        }
        /// <summary>
        /// With exactly one file, only _FirstFile is set and the cache stays empty. With more, each
        /// non-null file is cached under its name.
        /// </summary>
        private void AddFiles(ISourceFileCollection files)
        {
            if (files == null || files.Count == 0)
                return;
            if (files.Count == 1)
            {
                _FirstFile = files[0];
                return;
            }
            for (int i = 0; i < files.Count; i++)
            {
                ISourceFile file = files[i];
                if (file == null)
                    continue;
                AddFile(file, file.Name);
            }
        }
        private ISourceFile GetSourceFileByFileName(string path)
        {
            ISourceFile result = null;
            // _FirstFile is returned here only when the path matches its name; other paths
            // go through _FileTable and FindDiskFile.
            if (_FirstFile != null && _FirstFile.Name == path)
                return _FirstFile;
            if (_FileTable.ContainsKey(path))
                return _FileTable[path];
            // The lookup result is cached even when it is null, so a path that is not found is
            // looked up on the project only once.
            result = _Project.FindDiskFile(path);
            AddFile(result, path);
            return result;
        }
        private void AddFile(ISourceFile result, string path)
        {
            _FileTable[path] = result;
        }
        /// <summary>
        /// The table stream is closed together with the main stream, so the caller must not use it
        /// afterwards.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            _Table.Close();
            base.Dispose(disposing);
        }
        /// <summary>
        /// Strings are registered in stream order, which gives them indices 0 to count-1, matching
        /// the order in which the writer first saw them. A duplicate string in the table makes the
        /// dictionary Add in RegisterString throw.
        /// </summary>
        public void ReadTable()
        {
            int count = _Table.ReadInt32();
            for (int i = 0; i < count; i++)
            {
                string s = _Table.ReadString();
                _Strings.RegisterString(s);
            }
        }
        /// <summary>
        /// Strings are read as an Int32 index, and -1 reads back as null. The table must be loaded
        /// first, or the list lookup throws.
        /// </summary>
        public override string ReadString()
        {
            int index = ReadInt32();
            return _Strings.GetString(index);
        }
        /// <summary>
        /// A null or empty name, or a reader with no project, yields null. This means a file whose
        /// name was written as an empty string also reads back as null.
        /// </summary>
        public ISourceFile ReadFile()
        {
            string path = this.ReadString();
            if (String.IsNullOrEmpty(path)) return null;
            if (_Project == null)
                return null;
            return GetSourceFileByFileName(path);
        }
        public ProjectElement Project
        {
            get { return _Project; }
        }
    }

    internal class LiteDataWriter : BinaryWriter
    {
        private LiteStringTable _Strings;
        private BinaryWriter _Table;
        private ProjectElement _Project;

        public LiteDataWriter(Stream output, BinaryWriter table) : this(output, table, null) {}
        public LiteDataWriter(Stream output, BinaryWriter table, ProjectElement project) : base(output) 
        {
            _Strings = new LiteStringTable();
            _Table = table;
            _Project = project;
        }
        protected override void Dispose(bool disposing)
        {
            _Table.Close();
            base.Dispose(disposing);
        }
        public void WriteTable()
        {
            int count = _Strings.Count;
            _Table.Write(count);
            for (int i = 0; i < count; i++)
            {
                string s = _Strings.GetString(i);
                _Table.Write(s);
            }
        }
        /// <summary>
        /// The string is written as its index. A string not seen before is registered here, so the
        /// table keeps growing during writing and WriteTable must come after every Write call.
        /// </summary>
        public override void Write(string value)
        {
            int id = _Strings.IndexOf(value);
            Write(id); // write out the string ID
        }
        /// <summary>
        /// A null file is written as the raw index -1, which ReadString on the reading side turns
        /// back into null.
        /// </summary>
        public void WriteFile(ISourceFile file) 
        {
            if (file == null)
            {
                int id = -1;
                Write(id);
                return;
            }
            string fileName = file.Name;
            Write(fileName);
        }
        public ProjectElement Project
        {
            get { return _Project; }
        }
    }

    /// <summary>
    /// Maps strings to indices both ways. _Index holds the last assigned index, starting at -1, so
    /// the first string gets 0 and Count is _Index + 1.
    /// </summary>
    internal class LiteStringTable
    {
        private Dictionary<string, int> _StringToIndex;
        private List<string> _IndexToString;
        private int _Index = -1;

        public LiteStringTable()
        {
            _StringToIndex = new Dictionary<string,int>();
            _IndexToString = new List<string>();
        }
        /// <summary>
        /// The value is interned through GlobalStringStorage before it is stored. The dictionary
        /// Add throws on a null or repeated value, so on the write side only IndexOf calls this,
        /// after a failed lookup.
        /// </summary>
        public int RegisterString(string value)
        {
            _Index++;
            string interned = GlobalStringStorage.Intern(value);
            _StringToIndex.Add(interned, _Index);
            _IndexToString.Add(interned);
            return _Index;
        }
        public int IndexOf(string value)
        {
            // A null value maps to the index -1 without being registered.
            if (value == null)
                return -1;
            int index;
            if (_StringToIndex.TryGetValue(value, out index))
                return index;
            return RegisterString(value);
        }
        /// <summary>
        /// An index of -1 returns null. Any other index outside 0 to Count-1 throws from the list
        /// indexer.
        /// </summary>
        public string GetString(int index)
        {
            if (index == -1)
                return null;
            return _IndexToString[index];
        }
        public int Count
        {
            get { return _Index + 1; }
        }
    }
}
