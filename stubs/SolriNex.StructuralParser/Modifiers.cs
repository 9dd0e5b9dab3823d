// Stand-in for the add-in's element modifier contract and the tree members that normalization and duplicate search call.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Changes the structure of an element: its parent, its name and its code children.</summary>
	public interface IElementModifier {
		void SetParent(IElement parent);
		void SetName(string name);
		void InsertChild(int index, IElement child);
		/// <summary>Puts newChild in child's place; a null newChild removes child.</summary>
		void ReplaceChild(IElement child, IElement newChild);
	}

	public interface IImplicitVariable : IVariableDeclarationStatement { }
	public interface IQueryIdent : IBaseVariable { }
	public interface ILogicalInversionExpression : IUnaryOperatorExpression { }
	public interface IIndexerExpression : IExpression, IWithSource { }
	public interface IObjectCreationExpression : IExpression, IWithArguments { }
	public interface IArrayCreateExpression : IExpression { }
	public interface IArrayInitializerExpression : IExpression { }
	public interface IMethodCallExpression : IExpression, IWithArguments { }

	/// <summary>A variable declared with an inferred type (var x = ...).</summary>
	[Serializable]
	public class ImplicitVariable : InitializedVariable, IImplicitVariable {
		public ImplicitVariable() { IsImplicitlyTyped = true; }
		public ImplicitVariable(string name, Expression expression) : base(name) {
			IsImplicitlyTyped = true;
			SetExpression(expression);
		}
	}

	/// <summary>An argument passed ref or out.</summary>
	[Serializable]
	public class ArgumentDirectionExpression : Expression, IArgumentDirectionExpression {
		public ArgumentDirectionExpression() : base(LanguageElementType.MethodArgument) { }
		public ArgumentDirectionExpression(ArgumentDirection direction, Expression expression) : this() {
			Direction = direction;
			Expression = expression;
		}
		public ArgumentDirection Direction {
			get { return Name == "out" ? ArgumentDirection.Out : Name == "ref" ? ArgumentDirection.Ref : Name == "in" ? ArgumentDirection.In : ArgumentDirection.None; }
			set { Name = value == ArgumentDirection.Out ? "out" : value == ArgumentDirection.Ref ? "ref" : value == ArgumentDirection.In ? "in" : string.Empty; }
		}
		public Expression Expression {
			get { return Operand(0); }
			set { SetOperand(0, value); }
		}
		IExpression IArgumentDirectionExpression.Expression { get { return Expression; } }
	}
	/// <summary>!expression.</summary>
	[Serializable]
	public class LogicalInversion : UnaryOperatorExpression, ILogicalInversionExpression {
		public LogicalInversion() : base(LanguageElementType.PrefixUnaryOperatorExpression, UnaryOperatorType.LogicalNot, null) { Name = "!"; }
		public LogicalInversion(Expression expression) : this() { Expression = expression; }
	}
	[Serializable]
	public class IndexerExpression : Expression, IIndexerExpression {
		public IndexerExpression() : base(LanguageElementType.IndexerExpression) { }
		/// <summary>The indexed expression (first detail node).</summary>
		public Expression Source { get { return Operand(0); } }
		IExpression IWithSource.Source { get { return Source; } }
	}
	[Serializable]
	public class ArrayCreateExpression : Expression, IArrayCreateExpression {
		public ArrayCreateExpression() : base(LanguageElementType.ArrayCreateExpression) { }
	}
	[Serializable]
	public class ArrayInitializerExpression : Expression, IArrayInitializerExpression {
		public ArrayInitializerExpression() : base(LanguageElementType.ArrayInitializationListExpression) { }
	}

	/// <summary>Whether a file's editor holds changes not saved to disk.</summary>
	public static class SourceCacheManager {
		public static bool HasChangesInMemory(SourceFile file) {
			if (file == null || file.Document == null || !System.IO.File.Exists(file.FilePath))
				return false;
			return file.Document.Text != System.IO.File.ReadAllText(file.FilePath);
		}
	}
}
