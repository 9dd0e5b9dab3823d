// Missing own part: the base of the compact ("Lite") elements, their helpers and their binary form (type byte + data).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Base types, helpers and converters for compact elements, which keep a name, a flag byte and
	/// a parent link and answer most element interfaces by walking that parent chain. Subclasses
	/// supply kind, children and location by overriding the virtual members, and LiteSolidElement
	/// adds one file and range. The binary form writes a type byte derived from the class name,
	/// then each element's data. Reading maps the byte back to a class by name and creates it
	/// without arguments, so reader and writer must run matching overrides in the same order.
	/// LanguageElementConverter and LiteConverter translate between compact elements and full
	/// LanguageElement trees.
	/// </summary>
	[Serializable]
	public abstract class LiteElement : IElement, IElementModifier, ISerializableElement {
		/// <summary>
		/// Holds the name as GlobalStringStorage.Get returns it from the constructor, the setter
		/// and ReadData; CloneDataFrom copies it directly from the source.
		/// </summary>
		protected string _Name;
		/// <summary>
		/// Bit flags for subclasses, read and changed with LiteElementHelper.BitIsSet and ChangeBit
		/// and written as a single byte.
		/// </summary>
		protected byte _Flags;
		/// <summary>
		/// Not kept by .NET serialization, so a deserialized element has no parent until SetParent
		/// is called; ReadElements sets it for elements read from the binary form.
		/// </summary>
		[NonSerialized]
		IElement _Parent;

		protected LiteElement() { }
		protected LiteElement(string name) { _Name = GlobalStringStorage.Get(name); }

		public virtual string Name {
			get { return _Name; }
			set { _Name = GlobalStringStorage.Get(value); }
		}
		public virtual string FullName {
			get {
				// Walks up to the nearest type or namespace. For a member Foo whose enclosing type
				// has FullName N.C, the result is N.C.Foo; with no such ancestor, or an empty
				// scope name, it is just Foo.
				IElement scope = _Parent;
				while (scope != null && !(scope is ITypeElement || scope is INamespaceElement))
					scope = scope.Parent;
				return scope == null || string.IsNullOrEmpty(scope.FullName) ? Name : scope.FullName + "." + Name;
			}
		}
		public abstract LanguageElementType ElementType { get; }
		public virtual int ImageIndex { get { return -1; } }
		public IElement Parent { get { return _Parent; } }
		public void SetParent(IElement parent) { _Parent = parent; }
		/// <summary>
		/// Points every LiteElement in children at this element as its parent; items of other types
		/// and a null sequence are skipped.
		/// </summary>
		protected void SetParent(IEnumerable children) {
			if (children != null)
				foreach (object child in children) {
					LiteElement lite = child as LiteElement;
					if (lite != null) lite.SetParent(this);
				}
		}

		// children
		protected virtual IEnumerable<IElement> GetAllChildren() { yield break; }
		protected virtual void Accept(IElementVisitor visitor) { }
		public virtual IElementCollection CodeChildren { get { return EmptyLiteElements.EmptyIElementCollection; } }
		/// <summary>
		/// Children and AllChildren both build a new collection from GetAllChildren on every call.
		/// </summary>
		public IElementCollection Children { get { return new IElementCollection(GetAllChildren()); } }
		public IElementCollection AllChildren { get { return new IElementCollection(GetAllChildren()); } }
		/// <summary>
		/// Detail nodes are the children that GetAllChildren yields but CodeChildren does not
		/// contain, kept in GetAllChildren order.
		/// </summary>
		public IElementCollection DetailNodes {
			get {
				IElementCollection code = CodeChildren;
				IElementCollection result = new IElementCollection();
				foreach (IElement child in GetAllChildren())
					if (!code.Contains(child))
						result.Add(child);
				return result;
			}
		}
		public IElementCollection Nodes { get { return CodeChildren; } }
		public virtual void AddChild(LiteElement element) { }
		public virtual void ReplaceChild(LiteElement oldElement, LiteElement newElement) { }
		/// <summary>
		/// Unless a subclass overrides this, the index is ignored and the child goes through
		/// AddChild, which does nothing in the base class.
		/// </summary>
		protected virtual void InsertChild(int index, IElement child) { AddChild(child as LiteElement); }
		void IElementModifier.InsertChild(int index, IElement child) { InsertChild(index, child); }
		/// <summary>
		/// The new child gets this element as its parent after the subclass's ReplaceChild runs,
		/// whether or not the old child was found.
		/// </summary>
		void IElementModifier.ReplaceChild(IElement child, IElement newChild) {
			ReplaceChild(child as LiteElement, newChild as LiteElement);
			LiteElement lite = newChild as LiteElement;
			if (lite != null) lite.SetParent(this);
		}
		void IElementModifier.SetName(string name) { Name = name; }
		void IElementModifier.SetParent(IElement parent) { SetParent(parent); }

		// location
		public virtual ISourceFile FirstFile { get { return _Parent == null ? null : _Parent.FirstFile; } }
		public ISourceFile FirstSourceFile { get { return FirstFile; } }
		/// <summary>The model of the assembly the element is read from: its namespace's (a source element has none).</summary>
		public virtual IAssemblyModel AssemblyModel { get { return _Parent == null ? null : _Parent.AssemblyModel; } }
		/// <summary>
		/// Returns a new collection with FirstFile as its single item, or an empty one when
		/// FirstFile is null.
		/// </summary>
		public virtual ISourceFileCollection Files {
			get {
				ISourceFile file = FirstFile;
				return new ElementCollection<ISourceFile>(file == null ? new ArrayList() : new ArrayList { file });
			}
		}
		/// <summary>
		/// Base elements have no location of their own; LiteSolidElement overrides these with its
		/// stored file and ranges.
		/// </summary>
		public virtual TextRange FirstRange { get { return TextRange.Empty; } }
		public virtual TextRange FirstNameRange { get { return FirstRange; } }
		public virtual ITextRangeCollection Ranges { get { return EmptyLiteElements.EmptyTextRangeCollection; } }
		public virtual ITextRangeCollection NameRanges { get { return Ranges; } }
		public virtual void AddLocation(SourceFile file, TextRange range, TextRange nameRange) { }
		public virtual void RemoveLocation(SourceFile file) { }
		public virtual void RemoveLocationAt(int index) { }

		// navigation
		public IProjectElement Project { get { return _Parent == null ? null : _Parent.Project; } }
		public ISolutionElement Solution { get { return _Parent == null ? null : _Parent.Solution; } }
		/// <summary>
		/// Tests ancestors from the parent upward, never the element itself, and returns the
		/// nearest match or null.
		/// </summary>
		IElement Ancestor(Predicate<IElement> match) {
			for (IElement element = _Parent; element != null; element = element.Parent)
				if (match(element))
					return element;
			return null;
		}
		public IElement ParentMethodOrPropertyOrEvent { get { return Ancestor(e => e is IMethodElement || e is IPropertyElement || e is IEventElement); } }
		public ITypeElement ParentType { get { return (ITypeElement)Ancestor(e => e is ITypeElement); } }
		public INamespaceElement ParentNamespace { get { return (INamespaceElement)Ancestor(e => e is INamespaceElement); } }
		public IMethodElement ParentMethod { get { return (IMethodElement)Ancestor(e => e is IMethodElement); } }
		/// <summary>
		/// True for a parented element that its parent's CodeChildren does not list, matching how
		/// DetailNodes splits the children.
		/// </summary>
		public bool IsDetailNode { get { return _Parent != null && !_Parent.CodeChildren.Contains(this); } }
		public IElement GetParent(LanguageElementType type) { return Ancestor(e => e.ElementType == type); }
		public IElement GetParent(params LanguageElementType[] types) { return Ancestor(e => Array.IndexOf(types, e.ElementType) >= 0); }
		public IElement GetParent(LanguageElementType type, LanguageElementType[] types) { return Ancestor(e => e.ElementType == type || Array.IndexOf(types, e.ElementType) >= 0); }
		public bool IsParentedBy(IElement element) { return Ancestor(e => e == element) != null; }
		/// <summary>
		/// Uses the parent's AllChildren order. The check index - delta &gt;= 0 catches IndexOf
		/// returning -1: for the NextSibling of an element not in the list, index becomes 0 and 0 -
		/// 1 is below 0, so the result is null instead of the first child.
		/// </summary>
		IElement Sibling(int delta) {
			if (_Parent == null) return null;
			IElementCollection siblings = _Parent.AllChildren;
			int index = siblings.IndexOf(this) + delta;
			return index >= 0 && index < siblings.Count && index - delta >= 0 ? siblings[index] : null;
		}
		public IElement NextSibling { get { return Sibling(1); } }
		public IElement PreviousSibling { get { return Sibling(-1); } }
		/// <summary>
		/// Searches what ElementCollector.Collect returns for this element, skips the element
		/// itself, and returns the first one with an exactly equal name.
		/// </summary>
		public IElement FindChildByName(string name) {
			foreach (IElement element in ElementCollector.Collect(this, null))
				if (element != this && element.Name == name)
					return element;
			return null;
		}
		public IElement GetParentStatementOrVariable() {
			// Unlike the other ancestor lookups, this one starts at the element itself, so a
			// statement or variable returns itself.
			for (IElement element = this; element != null; element = element.Parent)
				if (element is IStatement || element is IBaseVariable)
					return element;
			return null;
		}
		public IElement GetDeclaration(bool restore) { return GetDeclaration(); }
		public IElementCollection FindAllReferences(IElement scope) {
			return new ReferenceSearcher(ParserServices.SourceTreeResolver).FindLiteReferences(scope ?? this, this);
		}
		/// <summary>Compact elements read from assembly metadata say so; these from source do not.</summary>
		public virtual bool InReferencedAssembly { get { return false; } }
		/// <summary>
		/// Finds the nearest enclosing member below the nearest type or namespace. Reaching a type
		/// or namespace first gives null, and local declarations are passed over.
		/// </summary>
		public IMemberElement ParentMember {
			get {
				for (IElement element = _Parent; element != null; element = element.Parent) {
					if (element is ITypeElement || element is INamespaceElement)
						return null;
					if (element is IMemberElement && !(element is ILocalDeclaration))
						return (IMemberElement)element;
				}
				return null;
			}
		}
		public IElementCollection FindAllReferences() {
			// Searches the whole solution when there is one, and otherwise only within the element
			// itself.
			IElement scope = (IElement)Solution ?? this;
			return new ReferenceSearcher(ParserServices.SourceTreeResolver).FindLiteReferences(scope, this);
		}

		// identity and resolution
		public virtual bool IsIdenticalTo(IElement element) {
			// Two elements match when their kind and name are equal and the children from
			// AllChildren match pairwise in the same order, checked recursively; a different child
			// count or order gives false.
			if (element == null || element.ElementType != ElementType || element.Name != Name)
				return false;
			IElementCollection mine = AllChildren, other = element.AllChildren;
			if (mine.Count != other.Count)
				return false;
			for (int i = 0; i < mine.Count; i++)
				if (!mine[i].IsIdenticalTo(other[i]))
					return false;
			return true;
		}
		public virtual IElement Resolve(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.Resolve(this); }
		public IElement GetDeclaration() { return GetDeclaration(ParserServices.SourceTreeResolver); }
		public IElement GetDeclaration(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.GetDeclaration(this); }
		/// <summary>Hands the element's parts (its children) to the visitor.</summary>
		void IElement.Accept(IElementVisitor visitor) {
			if (visitor != null)
				Accept(visitor);
		}
		/// <summary>The element as a full tree element: same kind, name and location, children converted in turn.</summary>
		public LanguageElement ToLanguageElement() { return LanguageElementConverter.ConvertElement(this); }

		// cloning
		public virtual LiteElement Clone(ElementCloneOptions options) {
			// Creates an instance of the runtime type through its parameterless constructor,
			// public or not, so every subclass that is cloned needs one; CloneDataFrom then copies
			// the fields.
			LiteElement clone = (LiteElement)Activator.CreateInstance(GetType(), true);
			clone.CloneDataFrom(this, options);
			return clone;
		}
		public LiteElement Clone() { return Clone(new ElementCloneOptions()); }
		IElement IElement.Clone() { return Clone(); }
		IElement IElement.Clone(ElementCloneOptions options) { return Clone(options); }
		/// <summary>
		/// Subclasses override this to copy their own fields after calling the base. The parent is
		/// copied only when SaveParent is set; otherwise the clone starts with no parent.
		/// </summary>
		protected virtual void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if (source == null) return;
			_Name = source._Name;
			_Flags = source._Flags;
			if (options != null && options.SaveParent)
				_Parent = source._Parent;
		}

		// binary form
		public virtual void ReadData(BinaryReader reader) {
			// Reads the fields in the order WriteData writes them: the name string, then the flag
			// byte.
			_Name = GlobalStringStorage.Get(reader.ReadString());
			_Flags = reader.ReadByte();
		}
		public virtual void WriteData(BinaryWriter writer) {
			// A null name is written as an empty string, so it does not come back as null.
			writer.Write(_Name ?? string.Empty);
			writer.Write(_Flags);
		}
		protected static void WriteFile(BinaryWriter writer, ISourceFile file) {
			// With a LiteDataWriter the file goes through its own WriteFile. Any other writer gets
			// the file's name, or an empty string for no file, which ReadFile on a plain reader
			// reads and discards.
			LiteDataWriter dataWriter = writer as LiteDataWriter;
			if (dataWriter != null)
				dataWriter.WriteFile(file);
			else
				writer.Write(file == null ? string.Empty : file.Name);
		}
		protected static ISourceFile ReadFile(BinaryReader reader) {
			LiteDataReader dataReader = reader as LiteDataReader;
			if (dataReader != null)
				return dataReader.ReadFile();
			// A plain reader cannot map the name back to a file, so it consumes the string that
			// WriteFile wrote and yields null.
			reader.ReadString();
			return null;
		}
		protected static TextRange ReadRange(BinaryReader reader) {
			// Reads four Int32 values in the order WriteRange writes them: start line, start
			// offset, end line, end offset.
			return new TextRange(new TextPoint(reader.ReadInt32(), reader.ReadInt32()), new TextPoint(reader.ReadInt32(), reader.ReadInt32()));
		}
		protected static void WriteRange(BinaryWriter writer, TextRange range) {
			writer.Write(range.Start.Line);
			writer.Write(range.Start.Offset);
			writer.Write(range.End.Line);
			writer.Write(range.End.Offset);
		}
		protected virtual void WriteElementType(LiteElement element, BinaryWriter writer) {
			writer.Write((byte)GetLiteElementType(element));
		}
		protected virtual LiteElementType ReadElementType(BinaryReader reader) { return (LiteElementType)reader.ReadByte(); }
		/// <summary>The element's kind in the binary form: its class name without the "Lite" prefix.</summary>
		internal static LiteElementType GetLiteElementType(LiteElement element) {
			// A null element maps to None. Otherwise a class named LiteX gives the member X, which
			// must exist in LiteElementType or the result is None.
			if (element == null) return LiteElementType.None;
			string name = element.GetType().Name;
			if (name.StartsWith("Lite"))
				name = name.Substring(4);
			LiteElementType result;
			return Enum.TryParse(name, out result) ? result : LiteElementType.None;
		}
		internal static LiteElement CreateElement(LiteElementType type) {
			if (type == LiteElementType.None) return null;
			// Reverses GetLiteElementType: member X becomes the class LiteX in this namespace and
			// assembly, created through a parameterless constructor that may be non-public. An
			// unknown name gives null.
			Type elementType = typeof(LiteElement).Assembly.GetType(typeof(LiteElement).Namespace + ".Lite" + type);
			return elementType == null ? null : (LiteElement)Activator.CreateInstance(elementType, true);
		}
		public static void Write(BinaryWriter writer, LiteElement element) {
			// A null element writes only the None byte, which Read turns back into null without
			// reading anything more.
			writer.Write((byte)GetLiteElementType(element));
			if (element != null)
				element.WriteData(writer);
		}
		public static void Write(BinaryWriter writer, ISerializableCollection elements) {
			ICollection collection = elements as ICollection;
			if (collection == null || collection.Count == 0) {
				// no elements: none are read back (a metadata element's collection stays unset)
				writer.Write(0);
				return;
			}
			// Collections of metadata elements go to LiteMetaDataCollections.Write, which owns
			// their layout. Others are written as a count followed by each element's type byte and
			// data.
			if (LiteMetaDataCollections.HoldsMetaDataElements(collection)) {
				LiteMetaDataCollections.Write(writer, elements);
				return;
			}
			writer.Write(collection == null ? -1 : collection.Count);
			if (collection != null)
				foreach (object element in collection)
					Write(writer, element as LiteElement);
		}
		public static LiteElement Read(BinaryReader reader) { return Read(reader, null); }
		public static LiteElement Read(BinaryReader reader, ISourceFile file) {
			// The leading type byte picks the class; for None or an unknown type nothing more is
			// read and null is returned.
			LiteElement element = CreateElement((LiteElementType)reader.ReadByte());
			if (element != null)
				element.ReadData(reader);
			return element;
		}
		protected void ReadMemberElements<T>(ref T elements, BinaryReader reader) where T : class, ISerializableCollection, new() { ReadElements(ref elements, reader, FirstSourceFile); }
		/// <summary>
		/// Virtual so a subclass can change how its collections are read; the base version reads
		/// with the element's first source file.
		/// </summary>
		protected virtual void ReadElements<T>(ref T elements, BinaryReader reader) where T : class, ISerializableCollection, new() { ReadElements(ref elements, reader, FirstSourceFile); }
		/// <summary>The element with its kind and name before its data (as the metadata elements are read back).</summary>
		public void Write(BinaryWriter writer) {
			// The layout is the type byte, the name, then WriteData, which itself starts with the
			// name and flags.
			WriteElementType(this, writer);
			writer.Write(Name ?? string.Empty);
			WriteData(writer);
		}
		protected static string ReadElementName(BinaryReader reader) { return reader.ReadString(); }
		/// <summary>Reads what Write(writer, collection) wrote: the count (-1 for none), then each element.</summary>
		protected void ReadElements<T>(ref T elements, BinaryReader reader, ISourceFile file) where T : class, ISerializableCollection, new() {
			// A count of -1 leaves the collection null, and 0 gives a new empty collection. For a
			// count of 2, two elements are read, each parented to this element and appended; a
			// null result from Read is skipped but still uses up its iteration.
			int count = reader.ReadInt32();
			if (count < 0) {
				elements = null;
				return;
			}
			// Replaces whatever collection the ref field held before.
			elements = new T();
			IList list = (IList)elements;
			for (int i = 0; i < count; i++) {
				LiteElement element = Read(reader, file);
				if (element != null) {
					element.SetParent(this);
					list.Add(element);
				}
			}
		}
		public override string ToString() { return ElementType + " " + Name; }
	}

	/// <summary>A compact element that has a place in a file.</summary>
	[Serializable]
	public abstract class LiteSolidElement : LiteElement {
		/// <summary>
		/// Only one file and range are kept, so a second AddLocation overwrites the first.
		/// </summary>
		ISourceFile _File;
		TextRange _Range;
		TextRange _NameRange;
		protected LiteSolidElement() { }
		protected LiteSolidElement(string name) : base(name) { }
		/// <summary>
		/// Falls back to the parent's file when none was set.
		/// </summary>
		public override ISourceFile FirstFile { get { return _File ?? base.FirstFile; } }
		public override TextRange FirstRange { get { return _Range; } }
		/// <summary>
		/// An empty name range falls back to the whole range.
		/// </summary>
		public override TextRange FirstNameRange { get { return _NameRange.IsEmpty ? _Range : _NameRange; } }
		public override ITextRangeCollection Ranges { get { return new TextRangeCollection { _Range }; } }
		public override ITextRangeCollection NameRanges { get { return new TextRangeCollection { FirstNameRange }; } }
		public override void AddLocation(SourceFile file, TextRange range, TextRange nameRange) {
			_File = file;
			_Range = range;
			_NameRange = nameRange;
		}
		/// <summary>
		/// Clears the location only when the given file is the stored one; the range and name range
		/// then reset to TextRange.Empty.
		/// </summary>
		public override void RemoveLocation(SourceFile file) {
			if (_File == file) {
				_File = null;
				_Range = _NameRange = TextRange.Empty;
			}
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteSolidElement solid = source as LiteSolidElement;
			if (solid == null) return;
			_File = solid._File;
			_Range = solid._Range;
			_NameRange = solid._NameRange;
		}
		/// <summary>
		/// The file is read only through a LiteDataReader, matching WriteData, which writes it only
		/// through a LiteDataWriter. Reading and writing must use the same kind of stream, or the
		/// ranges are read from the wrong place.
		/// </summary>
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			LiteDataReader dataReader = reader as LiteDataReader;
			if (dataReader != null)
				_File = dataReader.ReadFile();
			_Range = ReadRange(reader);
			_NameRange = ReadRange(reader);
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			LiteDataWriter dataWriter = writer as LiteDataWriter;
			if (dataWriter != null)
				dataWriter.WriteFile(_File);
			WriteRange(writer, _Range);
			WriteRange(writer, _NameRange);
		}
	}

	public static class LiteElementHelper {
		/// <summary>
		/// BitIsSet(5, 2) tests 5 &amp; 4, which is nonzero, so it returns true.
		/// </summary>
		public static bool BitIsSet(byte flags, int bit) { return (flags & (1 << bit)) != 0; }
		/// <summary>
		/// ChangeBit on flags 5 with bit 0 and false clears that bit, giving 4; with bit 1 and true
		/// it gives 7.
		/// </summary>
		public static void ChangeBit(ref byte flags, int bit, bool value) {
			if (value) flags |= (byte)(1 << bit);
			else flags &= (byte)~(1 << bit);
		}
		public static bool Contains(IList elements, object element) { return elements != null && element != null && elements.Contains(element); }
		public static void Replace(IList elements, object oldElement, object newElement) {
			// A missing list or element does nothing, and a null replacement removes the old
			// element instead of storing null.
			int index = elements == null ? -1 : elements.IndexOf(oldElement);
			if (index < 0) return;
			if (newElement == null)
				elements.RemoveAt(index);
			else
				elements[index] = newElement;
		}
		/// <summary>
		/// A null list or element is ignored; the added element gets parent as its parent if it is
		/// a LiteElement.
		/// </summary>
		public static void AddElement(LiteElement parent, IList elements, ISerializableElement element) {
			if (elements == null || element == null) return;
			elements.Add(element);
			LiteElement lite = element as LiteElement;
			if (lite != null) lite.SetParent(parent);
		}
		/// <summary>
		/// Items that are not ISerializableElement become null through the cast and are skipped by
		/// AddElement.
		/// </summary>
		public static void AddElements(LiteElement parent, IList elements, IEnumerable added) {
			if (added == null) return;
			foreach (object element in added)
				AddElement(parent, elements, element as ISerializableElement);
		}
		public static void InsertElement(LiteElement parent, IList elements, int index, ISerializableElement element) {
			if (elements == null || element == null) return;
			// Clamps the index into the list: with 3 items, index 7 inserts at 3 and index -2
			// inserts at 0.
			elements.Insert(Math.Max(0, Math.Min(index, elements.Count)), element);
			LiteElement lite = element as LiteElement;
			if (lite != null) lite.SetParent(parent);
		}
		public static void RemoveElement(IList elements, object element) {
			if (elements != null) elements.Remove(element);
		}
	}

	/// <summary>An element that has a binary form.</summary>
	public interface ISerializableElement {
		void ReadData(BinaryReader reader);
		void WriteData(BinaryWriter writer);
	}

	public static class LiteElementCollectionExtensions {
		/// <summary>A collection of the same kind with every element cloned.</summary>
		public static ISerializableCollection DeepClone(this ISerializableCollection elements, ElementCloneOptions options) {
			if (elements == null) return null;
			// The result is a new instance of the same runtime type, which therefore needs a
			// public parameterless constructor; elements that are not LiteElement are shared, not
			// cloned.
			IList result = (IList)Activator.CreateInstance(elements.GetType());
			foreach (object element in elements) {
				LiteElement lite = element as LiteElement;
				result.Add(lite != null ? lite.Clone(options) : element);
			}
			return (ISerializableCollection)result;
		}
		public static ISerializableCollection DeepClone(this ISerializableCollection elements) { return DeepClone(elements, new ElementCloneOptions()); }
		/// <summary>A copy of the collection with every element cloned.</summary>
		public static IElementCollection DeepClone(this IElementCollection elements, ElementCloneOptions options) {
			if (elements == null) return null;
			IElementCollection result = new IElementCollection();
			// Builds a plain IElementCollection whatever the source type; items that are not
			// LiteElement are added as the same objects.
			foreach (IElement element in elements) {
				LiteElement lite = element as LiteElement;
				result.Add(lite != null ? lite.Clone(options) : element);
			}
			return result;
		}
	}

	/// <summary>Converts compact elements to full tree elements.</summary>
	public static class LanguageElementConverter {
		public static LanguageElement ConvertElement(IElement element) {
			if (element == null) return null;
			// A full element comes back as it is, and a compact element converted from a full one
			// returns that original.
			LanguageElement languageElement = element as LanguageElement;
			if (languageElement != null) return languageElement;
			LiteConvertedElement fromFull = element as LiteConvertedElement;
			if (fromFull != null && fromFull.Source != null) return fromFull.Source;
			// Otherwise a new LanguageElement of the same kind and name gets the location and the
			// recursively converted children: code children become nodes and the rest become
			// detail nodes.
			LanguageElement result = new LanguageElement(element.ElementType, element.Name);
			ConvertLocation(result, element);
			IElementCollection code = element.CodeChildren;
			foreach (IElement child in element.AllChildren) {
				LanguageElement converted = ConvertElement(child);
				if (code.Contains(child)) result.AddNode(converted);
				else result.AddDetailNode(converted);
			}
			return result;
		}
		public static void ConvertLocation(LanguageElement target, IElement source) {
			if (target == null || source == null) return;
			// Only the first range and the first name range are carried over.
			target.SetRange(source.FirstRange);
			target.SetNameRange(source.FirstNameRange);
		}
	}

	/// <summary>Converts full tree elements to compact ones (statements become fake statements holding their children).</summary>
	public class LiteConverter {
		/// <summary>A compact element of the element's kind and name, over the compact forms of its statements; it keeps the element it was made of, which it gives back as its full form.</summary>
		public LiteElement ConvertElement(LanguageElement element) {
			if (element == null) return null;
			LiteConvertedElement result = new LiteConvertedElement(element);
			result.AddLocation(element.FileNode, element.Range, element.NameRange);
			// Only Nodes are converted, so detail nodes of the full element are not carried over.
			foreach (LanguageElement child in element.Nodes)
				result.AddChild(ConvertElementToStatement(child));
			return result;
		}
		public LiteElement ConvertElementToStatement(LanguageElement element) {
			if (element == null) return null;
			// A fake statement keeps the name, location and nested Nodes of the element, but not
			// its kind.
			LiteFakeStatement result = new LiteFakeStatement();
			result.Name = element.Name;
			result.AddLocation(element.FileNode, element.Range, element.NameRange);
			foreach (LanguageElement child in element.Nodes)
				result.AddChild(ConvertElementToStatement(child));
			return result;
		}
	}

	/// <summary>A compact element converted from a full one (a member a decompiler made): its kind, name and statements.</summary>
	[Serializable]
	internal class LiteConvertedElement : LiteSolidElement {
		readonly LanguageElementType _ElementType;
		/// <summary>
		/// This single list serves as both CodeChildren and all children, so a converted element
		/// has no detail nodes.
		/// </summary>
		readonly IElementCollection _Children = new IElementCollection();
		/// <summary>
		/// The source is not kept by .NET serialization, so after deserialization Source is null
		/// and LanguageElementConverter builds a new full element instead.
		/// </summary>
		[NonSerialized]
		readonly LanguageElement _Source;
		public LiteConvertedElement(LanguageElement source) : base(source.Name) {
			_Source = source;
			_ElementType = source.ElementType;
		}
		public LanguageElement Source { get { return _Source; } }
		public override LanguageElementType ElementType { get { return _ElementType; } }
		public override void AddChild(LiteElement element) {
			if (element == null) return;
			_Children.Add(element);
			element.SetParent(this);
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement child in _Children)
				yield return child;
		}
		public override IElementCollection CodeChildren { get { return _Children; } }
	}
}
