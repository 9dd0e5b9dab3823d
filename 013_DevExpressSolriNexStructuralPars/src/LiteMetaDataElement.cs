/*
 * Base classes for elements built from compiled metadata, not source text. They have no source
 * locations, so the location members do nothing and return empty values. In the binary format each
 * element starts with a one-byte type tag from LiteMetaDataElementRegistry. Read uses that tag to
 * create the instance, then reads the name and the element data. Expressions decide type tests by
 * resolving themselves through a resolver.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
  [Serializable]
  internal abstract class LiteMetaDataElement : LiteElement, IMetaDataElement {
    public LiteMetaDataElement() : base() {
    }

    static LiteMetaDataElement CreateInstance(LiteMetaDataElementType elementType) {
      return LiteMetaDataElementRegistry.CreateInstance(elementType);
    }
    /// <summary>
    /// The tag is stored as a single byte, so every element type value must fit in a byte.
    /// </summary>
    static LiteMetaDataElementType ReadElementType(BinaryReader reader) {
      return (LiteMetaDataElementType)reader.ReadByte();
    }

    /// <summary>
    /// Writes the tag that Read later uses to pick the concrete class.
    /// </summary>
    protected override void WriteElementType(LiteElement element, BinaryWriter writer) {
      writer.Write((Byte)LiteMetaDataElementRegistry.GetMetaDataElementType(element));
    }
    /// <summary>
    /// The layout is an Int32 count, then, only when the count is nonzero, a collection-type byte
    /// followed by that many elements. With a zero count no type byte is read and the collection is
    /// left unchanged, so the writer must omit the byte in that case too.
    /// </summary>
    protected override void ReadElements<T>(ref T collection, BinaryReader reader) {
      int count = reader.ReadInt32();
      if (count == 0)
        return;

      CollectionType collectionType = (CollectionType)reader.ReadByte();
      collection = LiteCollectionRegistry.CreateInstance(collectionType, count) as T;
      for (int i = 0; i < count; ++i) {
        LiteMetaDataElement element = LiteMetaDataElement.Read(reader);
        LiteElementHelper.AddElement(this, collection as System.Collections.IList, element);
      }
    }
    /// <summary>
    /// Metadata elements have no source locations, so adding or removing locations is ignored.
    /// </summary>
    public override void AddLocation(SourceFile file, TextRange range, TextRange nameRange) {
    }
    public override void RemoveLocation(SourceFile file) {
    }
    public override void RemoveLocationAt(int index) {
    }
    /// <summary>
    /// A null element is written as the None tag alone, which Read turns back into null.
    /// </summary>
    public static void Write(BinaryWriter writer, LiteMetaDataElement element) {
      if (element == null) {
        writer.Write((Byte)LiteMetaDataElementType.None);
        return;
      }

      element.Write(writer);
    }
    /// <summary>
    /// Reads in the order tag, name, data; this must match what the element's own Write produced,
    /// or every following element is misread.
    /// </summary>
    public static LiteMetaDataElement Read(BinaryReader reader) {
      LiteMetaDataElementType elementType = ReadElementType(reader);
      if (elementType == LiteMetaDataElementType.None)
        return null;
      LiteMetaDataElement element = CreateInstance(elementType);
      element.Name = ReadElementName(reader);
      element.ReadData(reader);
      return element;
    }
    public override ISourceFile FirstFile { get { return null; } }
    public override TextRange FirstRange { get { return SourceRange.Empty; } }
    public override ISourceFileCollection Files { get { return EmptyLiteElements.EmptyISourceFileCollection; } }
    public override TextRange FirstNameRange { get { return SourceRange.Empty; } }
    public override ITextRangeCollection NameRanges { get { return EmptyLiteElements.EmptyTextRangeCollection; } }
    public override ITextRangeCollection Ranges { get { return EmptyLiteElements.EmptyTextRangeCollection; } }
  }

  [Serializable]
  internal abstract class LiteMetaDataExpression : LiteMetaDataElement, IExpression {
    public LiteMetaDataExpression() : base() {
    }

    protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
      if (source == null)
        return;
      base.CloneDataFrom(source, options);
    }
    public abstract IElement Resolve(ISourceTreeResolver resolver);
    /// <summary>
    /// A new SourceTreeResolver is created on each call.
    /// </summary>
    public virtual bool Is(string fullTypeName) {
      SourceTreeResolver resolver = new SourceTreeResolver();
      return this.Is(resolver, fullTypeName);
    }
    public virtual bool Is(ITypeElement type) {
      if (type == null)
        return false;
      return Is(type.FullName);
    }
    public virtual bool Is(System.Type type) {
      if (type == null)
        return false;
      return Is(type.FullName);
    }
    /// <summary>
    /// The test passes only if this expression resolves to a type element; the type check itself is
    /// delegated to that element.
    /// </summary>
    public virtual bool Is(ISourceTreeResolver resolver, string fullTypeName) {
      if (resolver == null)
        return false;
      IElement resolvedExpression = resolver.ResolveExpression(this);
      ITypeElement resolvedType = resolvedExpression as ITypeElement;
      if (resolvedType == null)
        return false;
      return resolvedType.Is(resolver, fullTypeName);
    }
    public bool IsStatement { get { return false; } }
  }

  [Serializable]
  internal class LiteMetaDataElementReferenceExpression : LiteMetaDataExpression, IElementReferenceExpression {
    string _Name;
    public LiteMetaDataElementReferenceExpression() : base() { }
    public LiteMetaDataElementReferenceExpression(string name) : base() {
      _Name = name;
    }
    protected override void Accept(IElementVisitor visitor) {
    }
    protected override IEnumerable<IElement> GetAllChildren() {
      yield break;
    }
    /// <summary>
    /// Copies the reference name after the base data, so a clone keeps its name.
    /// </summary>
    protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
      if (source == null)
        return;
      base.CloneDataFrom(source, options);
      LiteMetaDataElementReferenceExpression expression = source as LiteMetaDataElementReferenceExpression;
      if (expression == null)
        return;
      _Name = expression._Name;
    }
    [EditorBrowsable(EditorBrowsableState.Never)]
    public override LiteElement Clone(ElementCloneOptions options) {
      LiteMetaDataElementReferenceExpression clone = new LiteMetaDataElementReferenceExpression();
      clone.CloneDataFrom(this, options);
      return clone;
    }
    public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
    }
    /// <summary>
    /// With a null resolver there is nothing to resolve against, so the result is null.
    /// </summary>
    public override IElement Resolve(ISourceTreeResolver resolver) {
      if (resolver == null)
        return null;
      return resolver.Resolve(this);
    }
    /// <summary>
    /// The name is restored by Read through ReadElementName before ReadData runs, so these
    /// overrides add nothing to the base format.
    /// </summary>
    public override void WriteData(BinaryWriter writer) {
      base.WriteData(writer);
    }
    public override void ReadData(BinaryReader reader) {
      base.ReadData(reader);
    }

    public override int ImageIndex {
      get { return 96; }
    }
    public override LanguageElementType ElementType { get { return LanguageElementType.ElementReferenceExpression; } }
    /// <summary>
    /// The name lives in this class's own field and also serves as FullSignature.
    /// </summary>
    public override string Name {
      get { return _Name; }
      set { _Name = value; }
    }
    /// <summary>
    /// A metadata reference is treated as non-generic, with no type arguments, source or qualifier.
    /// </summary>
    bool IGenericExpression.IsGeneric { get { return false; } }
    ITypeReferenceExpressionCollection IGenericExpression.TypeArguments { get { return EmptyLiteElements.EmptyITypeReferenceExpressionCollection; } }
    int IGenericExpression.TypeArity { get { return 0; } }
    IExpression IWithSource.Source { get { return null; } }
    bool IElementReferenceExpression.IsModified { get { return false; } }
    string IReferenceExpression.FullSignature { get { return _Name; } }
    bool IReferenceExpression.IsMulOperator { get { return false; } }
    IExpression IReferenceExpression.NameQualifier { get { return null; } }
  }
}
