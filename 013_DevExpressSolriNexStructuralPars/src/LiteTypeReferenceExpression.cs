/*
 * Abstract base for type reference expressions, holding an optional name qualifier, a type arity
 * and two flag bits. Cloning copies the type properties through SetTypeProperties and clones the
 * qualifier. SetNameQualifier is the single place that stores the qualifier and sets its parent.
 * Most type-shape properties return fixed defaults (not an array, pointer or generic, no base
 * type) and are virtual so subclasses can override them. The Is overloads all end by resolving
 * this reference to a type element and asking that element.
 */
using System.Collections.Generic;
using System;
using System.IO;
using System.ComponentModel;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser
{
	[Serializable]
	internal abstract class LiteTypeReferenceExpression : LiteExpression, ITypeReferenceExpression
	{
		public abstract void AddTypeArgument(ITypeReferenceExpression argument);
		public LiteTypeReferenceExpression()
		{
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			if (!(source is LiteTypeReferenceExpression))
				return;
			LiteTypeReferenceExpression sourceTypeExpression = (LiteTypeReferenceExpression)source;
			// Copies the flag-like properties before the qualifier; the qualifier is cloned rather
			// than shared.
			SetTypeProperties(sourceTypeExpression);
			if (sourceTypeExpression._NameQualifier != null)
				SetNameQualifier(sourceTypeExpression._NameQualifier.Clone(options) as LiteExpression);
		}
		protected override void Accept(IElementVisitor visitor)
		{
			if (_NameQualifier != null)
				visitor.Visit(_NameQualifier);
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			if (_NameQualifier != null)
				yield return _NameQualifier;
		}
		protected void SetNameQualifier(LiteExpression expression)
		{
			_NameQualifier = expression;
			if (_NameQualifier == null)
				return;
			_NameQualifier.SetParent(this);
		}
		#region Backing Fields
		int _TypeArity;
		LiteExpression _NameQualifier;
		#endregion
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetTypeProperties(ITypeReferenceExpression type)
		{
			if(type == null)
				return;
			TypeReferenceType = type.TypeReferenceType;
			IsConst = type.IsConst;
			IsVolatile = type.IsVolatile;
			IsManaged = type.IsManaged;
			IsUnbound = type.IsUnbound;
			IsNullable = type.IsNullable;
			TypeArity = type.TypeArity;
		}
		public bool IsIdenticalTo(ITypeReferenceExpression typeRef)
		{
			// Uses the shared ParserServices.SourceTreeResolver, whereas Is(string) builds a new
			// resolver.
			return TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, this, typeRef);
		}
		public ITypeReferenceExpression GetElementType()
		{
			return SourceModelUtils.GetInnerType(this);
		}
		public bool UsesTypeParameters(IGenericElement generic)
		{
			return ArgumentsHelper.UsesTypeParameters((ITypeReferenceExpression)this, generic);
		}
		public bool IsTypeParameter(IGenericElement generic)
		{
			return ArgumentsHelper.IsTypeParameter(this, generic);
		}

		/// <summary>
		/// rank is narrowed to ushort; in an unchecked context a negative value or one above 65535
		/// wraps, e.g. -1 becomes 65535.
		/// </summary>
		public ITypeReferenceExpression CreateArrayReference(int rank)
		{
			return new LiteArrayTypeReferenceExpression(this, (ushort)rank);
		}
		public virtual void AddTypeArguments(ITypeReferenceExpressionCollection arguments)
		{
			if(arguments == null)
				return;
			// Count is read once before the loop, and each argument is handed to the subclass's
			// AddTypeArgument.
			for (int i = 0, count = arguments.Count; i < count; i++)
				AddTypeArgument(arguments[i]);
		}
		#region Read/Write
		public override void WriteData(BinaryWriter writer)
		{
			base.WriteData(writer);
			// Writes the qualifier, then the arity; ReadData reads them back in the same order.
			Write(writer, _NameQualifier);
			writer.Write(_TypeArity);
		}
		public override void ReadData(BinaryReader reader)
		{
			base.ReadData(reader);
			SetNameQualifier((LiteExpression)Read(reader, FirstSourceFile));
			_TypeArity = reader.ReadInt32();
		}
		#endregion
		public override bool Is(string fullTypeName)
		{
			// A fresh resolver is created on every call.
			SourceTreeResolver resolver = new SourceTreeResolver();
			return Is(resolver, fullTypeName);
		}
		public override bool Is(ITypeElement type)
		{
			if (type == null)
				return false;
			else
				return Is(type.FullName);
		}
		public override bool Is(Type type)
		{
			if (type == null)
				return false;
			else
				return Is(type.FullName);
		}
		/// <summary>
		/// Returns false for a null resolver or for a reference that does not resolve to an
		/// ITypeElement.
		/// </summary>
		public override bool Is(ISourceTreeResolver resolver, string fullTypeName)
		{
			if (resolver == null)
				return false;
			ITypeElement resolvedType = resolver.ResolveType(this) as ITypeElement;
			if (resolvedType == null)
				return false;
			return resolvedType.Is(resolver, fullTypeName);
		}

		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.TypeReferenceExpression; }
		}
		public override int ImageIndex
		{
			get { return 94; }
		}

		#region ITypeReferenceExpression Members
		public virtual bool IsNullable
		{
			get
			{
				// Stored as bit 5 of the inherited _Flags; IsUnbound uses bit 6.
				return LiteElementHelper.BitIsSet(_Flags, 5);
			}
			set
			{
				LiteElementHelper.ChangeBit(ref _Flags, 5, value);
			}
		}
		public virtual bool IsDynamic
		{
			get { return false; }
		}
		public virtual bool IsGeneric
		{
			get
			{
				// With the default empty TypeArguments this is false; it becomes true only in
				// subclasses that supply arguments.
				return this.TypeArguments != null && this.TypeArguments.Count > 0;
			}
		}

		public virtual IExpression Source
		{
			get { return BaseType; }
		}
		public virtual ITypeReferenceExpression BaseType
		{
			get { return null; }
		}

		public virtual int Rank
		{
			get { return 0; }
		}
		public virtual IExpressionCollection ArrayBounds
		{
			get { return EmptyLiteElements.EmptyIExpressionCollection; }
		}
		public virtual bool IsArrayType
		{
			get { return false; }
		}
		public virtual bool IsPointerType
		{
			get { return false; }
		}
		public virtual bool IsConst
		{
			get
			{
				return false;
			}
			set
			{
			}
		}
		public virtual bool IsUnbound
		{
			get
			{
				return LiteElementHelper.BitIsSet(_Flags, 6);
			}
			set
			{
				LiteElementHelper.ChangeBit(ref _Flags, 6, value);
			}
		}
		public virtual bool IsReferenceType
		{
			get { return false; }
		}
		public virtual bool IsManaged
		{
			get { return false; }
			set { }
		}
		public virtual bool IsVolatile
		{
			get { return false; }
			set { }
		}
		
		public virtual TypeReferenceType TypeReferenceType
		{
			get { return TypeReferenceType.None; }
			set { }
		}

		public bool HasElementType
		{
			// With the default TypeReferenceType of None this is false unless a subclass overrides
			// it.
			get { return TypeReferenceType != TypeReferenceType.None; }
		}
		public virtual ITypeReferenceExpressionCollection TypeArguments
		{
			get { return EmptyLiteElements.EmptyITypeReferenceExpressionCollection; }
		}
		public int TypeArity
		{
			get { return _TypeArity; }
			set { _TypeArity = value; }
		}

		public IExpression NameQualifier
		{
			get { return _NameQualifier; }
			set { SetNameQualifier(value as LiteExpression); }
		}
		public virtual string FullSignature
		{
			get
			{
				// Example: a Source whose FullSignature is "A.B" and a signature part "C" give
				// "A.B.C". If either part is null or empty, the other is returned. A null Source,
				// or one that is not an IReferenceExpression, yields the part alone.
				string signaturePart = GetSignaturePart();
				if (Source == null)
					return signaturePart;

				string sourceSignature = string.Empty;
				if (Source != null && Source is IReferenceExpression)
					sourceSignature = ((IReferenceExpression)Source).FullSignature;
				if (sourceSignature == null || sourceSignature.Length == 0)
					return signaturePart;
				if (signaturePart == null || signaturePart.Length == 0)
					return sourceSignature;
				return string.Format("{0}.{1}", sourceSignature, signaturePart);
			}
		}
		public virtual ITypeReferenceExpression CreateResolvePoint()
		{
			return new LiteTypeReferenceExpressionWrapper(this);
		}
		#endregion
		#region IMulOperator
		public bool IsMulOperator
		{
			get { return false; }
		}
		#endregion
	}
}
