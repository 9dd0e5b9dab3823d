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
	public interface IObjectCreationExpression : IExpression, IWithArguments {
		ITypeReferenceExpression ObjectType { get; }
		IExpressionCollection Arguments { get; }
	}
	public interface IArrayCreateExpression : IExpression {
		IExpressionCollection Dimensions { get; }
	}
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
		public LogicalInversion() : base(LanguageElementType.LogicalInversion, UnaryOperatorType.LogicalNot, null) { Name = "!"; }
		public LogicalInversion(Expression expression) : this() { Expression = expression; }
	}
	[Serializable]
	public class IndexerExpression : Expression, IIndexerExpression {
		public IndexerExpression() : base(LanguageElementType.IndexerExpression) { }
		public IndexerExpression(Expression source) : this() { SetOperand(0, source); }
		public void AddArgument(Expression argument) {
			if (DetailNodeCount == 0) SetOperand(0, null);
			AddDetailNode(argument);
		}
		public void AddArguments(IEnumerable arguments) {
			if (arguments != null)
				foreach (Expression argument in arguments)
					AddArgument(argument);
		}
		/// <summary>The indexes (the detail nodes after the indexed expression).</summary>
		public ExpressionCollection Arguments {
			get {
				ExpressionCollection result = new ExpressionCollection();
				for (int i = 1; i < DetailNodeCount; i++)
					result.Add((Expression)DetailNodes[i]);
				return result;
			}
		}
		/// <summary>The indexed expression.</summary>
		public Expression Qualifier { get { return Source; } }
		/// <summary>The indexed expression (first detail node).</summary>
		public Expression Source { get { return Operand(0); } }
		IExpression IWithSource.Source { get { return Source; } }
	}
	[Serializable]
	public class ArrayCreateExpression : Expression, IArrayCreateExpression {
		public ArrayCreateExpression() : base(LanguageElementType.ArrayCreateExpression) { }
		/// <summary>new Type[dimension, ...] (the element type first, then the sizes).</summary>
		public ArrayCreateExpression(TypeReferenceExpression type, IEnumerable dimensions) : this() {
			if (type != null) AddDetailNode(type);
			if (dimensions != null)
				foreach (Expression dimension in dimensions) {
					dimension.Text = "dimension";
					AddDetailNode(dimension);
				}
		}
		public ArrayCreateExpression(TypeReferenceExpression type, Expression dimension) : this(type, dimension == null ? null : new[] { dimension }) { }
		public TypeReferenceExpression Type { get { return DetailNodeCount > 0 ? DetailNodes[0] as TypeReferenceExpression : null; } }
		public ExpressionCollection Dimensions {
			get {
				ExpressionCollection result = new ExpressionCollection();
				foreach (LanguageElement detail in DetailNodes)
					if (detail.Text == "dimension")
						result.Add((Expression)detail);
				return result;
			}
		}
		public ArrayInitializerExpression Initializer {
			get {
				foreach (object detail in DetailNodes)
					if (detail is ArrayInitializerExpression)
						return (ArrayInitializerExpression)detail;
				return null;
			}
			set {
				ArrayInitializerExpression old = Initializer;
				if (old != null) RemoveDetailNode(old);
				if (value != null) AddDetailNode(value);
			}
		}
		/// <summary>stackalloc Type[size] (not new).</summary>
		public bool IsStackAlloc { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			ArrayCreateExpression array = source as ArrayCreateExpression;
			if (array != null) IsStackAlloc = array.IsStackAlloc;
		}
		IExpressionCollection IArrayCreateExpression.Dimensions { get { return Dimensions; } }
	}
	[Serializable]
	public class ArrayInitializerExpression : Expression, IArrayInitializerExpression {
		public ArrayInitializerExpression() : base(LanguageElementType.ArrayInitializationListExpression) { }
		public ArrayInitializerExpression(IEnumerable initializers) : this() {
			if (initializers != null)
				foreach (Expression initializer in initializers)
					AddInitializer(initializer);
		}
		public void AddInitializer(Expression initializer) { AddDetailNode(initializer); }
		public ExpressionCollection Initializers {
			get {
				ExpressionCollection result = new ExpressionCollection();
				foreach (object detail in DetailNodes)
					result.Add((Expression)detail);
				return result;
			}
		}
	}

	/// <summary>Whether a file's editor holds changes not saved to disk.</summary>
	public class SourceCacheManager {
		/// <summary>Whether a file the type is declared in is gone from disk.</summary>
		public bool TypePartsAreMissed(ITypeElement type) {
			if (type == null || type.Files == null)
				return false;
			foreach (ISourceFile file in type.Files)
				if (file != null && !System.IO.File.Exists(file.FilePath))
					return true;
			return false;
		}
		public static bool HasChangesInMemory(SourceFile file) {
			if (file == null || file.Document == null || !System.IO.File.Exists(file.FilePath))
				return false;
			return file.Document.Text != System.IO.File.ReadAllText(file.FilePath);
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>: base(...) or : this(...) of a constructor.</summary>
	[Serializable]
	public class ConstructorInitializer : MethodCallExpression {
		public ConstructorInitializer() { SetElementType(LanguageElementType.ConstructorInitializer); }
		public ConstructorInitializer(string target) : this() { Name = target; }
		/// <summary>Whose constructor it calls: this(...) or base(...).</summary>
		public InitializerTarget Target {
			get { return Name == "this" ? InitializerTarget.This : InitializerTarget.Base; }
			set { Name = value == InitializerTarget.This ? "this" : "base"; }
		}
	}
	public enum InitializerTarget { Base, This }
	/// <summary>A /// comment.</summary>
	[Serializable]
	public class XmlDocComment : Comment {
		public XmlDocComment() { SetElementType(LanguageElementType.XmlDocComment); }
		public XmlDocComment(string text) : this() { Text = text; }
	}
	/// <summary>What a member implementation is asked for: the member to implement and where.</summary>
	public class MemberImplementationArgs {
		public IMemberElement Member { get; set; }
		public TypeDeclaration ActiveType { get; set; }
		public bool IsExplicitImplementation { get; set; }
		public bool IsInterfaceMember { get; set; }
		public bool CalculateName { get; set; }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Builds elements of the active language.</summary>
	public class ElementBuilder {
		public ConstructorInitializer BuildConstructorInitializer(string target, IEnumerable<Expression> arguments) {
			ConstructorInitializer result = new ConstructorInitializer(target);
			if (arguments != null)
				foreach (Expression argument in arguments)
					result.AddArgument(argument);
			return result;
		}
		public void AddConstructorInitializer(Method constructor, ConstructorInitializer initializer) {
			if (constructor == null || initializer == null) return;
			constructor.AddDetailNode(initializer);
		}
	}

	/// <summary>Finds names that clash with nothing in a scope.</summary>
	public static class NameCollision {
		static bool IsUsed(LanguageElement scope, string name) {
			if (scope == null) return false;
			if (scope.Name == name) return true;
			foreach (LanguageElement element in scope.AllDescendants())
				if (element.Name == name && (element is BaseVariable || element is Member || element is ReferenceExpressionBase))
					return true;
			return false;
		}
		/// <summary>name, or name with the first free number after it, unused below scope.</summary>
		public static string GetUniqueNameInsideScope(LanguageElement scope, string name) {
			string result = name;
			for (int i = 1; IsUsed(scope, result); i++)
				result = name + i;
			return result;
		}
		/// <summary>name, made unique among the names of the element's namespace (or file).</summary>
		public static string ResolveNameConflicts(IElement element, string name) {
			LanguageElement scope = element == null ? null : element.ToLanguageElement();
			LanguageElement container = scope == null ? null : (LanguageElement)scope.ParentNamespace ?? scope.FileNode;
			return GetUniqueNameInsideScope(container, name);
		}
	}

	public static class PrimitiveTypeUtils {
		static readonly string[] _Primitives = { "System.Boolean", "System.Byte", "System.SByte", "System.Char", "System.Int16", "System.UInt16", "System.Int32", "System.UInt32",
			"System.Int64", "System.UInt64", "System.Single", "System.Double", "System.Decimal", "System.String", "System.Object",
			"bool", "byte", "sbyte", "char", "short", "ushort", "int", "uint", "long", "ulong", "float", "double", "decimal", "string", "object" };
		public static bool IsPrimitiveType(string typeName) { return Array.IndexOf(_Primitives, typeName) >= 0; }
		/// <summary>The value a variable of the type holds before it is set.</summary>
		public static object GetDefaultValue(PrimitiveType type) {
			switch (type) {
				case PrimitiveType.Bool: return false;
				case PrimitiveType.Char: return '\0';
				case PrimitiveType.Int: return 0;
				case PrimitiveType.Uint: return 0u;
				case PrimitiveType.Long: return 0L;
				case PrimitiveType.Ulong: return 0UL;
				case PrimitiveType.Float: return 0f;
				case PrimitiveType.Double: return 0d;
				case PrimitiveType.Decimal: return 0m;
			}
			return null;
		}
	}

	public static class DefaultValueGenerator {
		/// <summary>The default value of the type, as code: 0, false, null or default(T).</summary>
		public static string GenerateDefaultValueForType(TypeReferenceExpression type) {
			if (type == null) return "null";
			string name = LanguageService.GetFullTypeName(type.FullName);
			switch (name) {
				case "System.Boolean": return "false";
				case "System.Char": return "'\\0'";
				case "System.String": case "System.Object": return "null";
				case "System.Byte": case "System.SByte": case "System.Int16": case "System.UInt16": case "System.Int32": case "System.UInt32":
				case "System.Int64": case "System.UInt64": case "System.Single": case "System.Double": case "System.Decimal": return "0";
			}
			return "default(" + type.FullName + ")";
		}
	}

	public static class SignatureBuilder {
		/// <summary>name(type, type, ...) of a method, property or event.</summary>
		public static string GetSignature(IElement member) {
			if (member == null) return string.Empty;
			List<string> types = new List<string>();
			IWithParameters withParameters = member as IWithParameters;
			if (withParameters != null && withParameters.Parameters != null)
				foreach (IParameterElement parameter in withParameters.Parameters)
					types.Add(parameter.Type == null ? string.Empty : parameter.Type.FullName);
			return member.Name + "(" + string.Join(",", types) + ")";
		}
	}

	/// <summary>Instantiates generic declarations with type arguments; the tree keeps declarations as written, so a member stands for its instances.</summary>
	public static class GenericElementActivator {
		public static IElement ActivateMemberIfNeeded(ISourceTreeResolver resolver, IElement member, IExpressionCollection arguments, ITypeReferenceExpressionCollection typeArguments, System.Collections.Hashtable argumentTypes) {
			return member;
		}
		/// <summary>The declaration a reference found, instantiated with the reference's type arguments (the declaration as written here).</summary>
		public static IElement ActivateGenericElementIfNeeded(ISourceTreeResolver resolver, IElement element, IExpression reference) {
			return element;
		}
		public static void ActivateGenericElementIfNeeded(IElement element, IExpression reference) { }
	}

	/// <summary>Delegate types and lambdas measured against each other.</summary>
	public static class TypeInferenceHelper {
		/// <summary>The delegate declaration a type reference names, or null when it names no delegate.</summary>
		public static IDelegateElement GetLambdaDelegate(ISourceTreeResolver resolver, ITypeReferenceExpression type) {
			return resolver == null || type == null ? null : resolver.ResolveType(type) as IDelegateElement;
		}
		/// <summary>The types of the parameters, in order.</summary>
		public static ITypeReferenceExpressionCollection GetParameterTypes(IParameterElementCollection parameters) {
			System.Collections.ArrayList types = new System.Collections.ArrayList();
			if (parameters != null)
				foreach (IParameterElement parameter in parameters)
					types.Add(parameter.Type);
			return new ElementCollection<ITypeReferenceExpression>(types);
		}
		/// <summary>The lambda with its parameters typed by the delegate (the lambda as written here).</summary>
		public static IElement ActivateLambdaExpression(IAnonymousMethodExpression lambda, ITypeReferenceExpressionCollection parameterTypes) {
			return lambda;
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser.Helpers {
	/// <summary>Plain text inside a doc comment.</summary>
	[Serializable]
	public class XmlText : LanguageElement {
		public XmlText() : base(LanguageElementType.Comment, string.Empty) { }
		public XmlText(string text) : base(LanguageElementType.Comment, text) { }
	}
	/// <summary>An attribute of a doc comment tag (cref="...").</summary>
	[Serializable]
	public class XmlAttribute : LanguageElement {
		public XmlAttribute() : base(LanguageElementType.HtmlAttribute, string.Empty) { }
		public XmlAttribute(string name, string value) : base(LanguageElementType.HtmlAttribute, name) { Value = value; }
		public string Value { get; set; }
	}


	public static class Helper {
		/// <summary>The last part of a dotted name (System.IO.File gives File).</summary>
		public static string GetShortTypeName(string typeName) {
			if (string.IsNullOrEmpty(typeName)) return typeName;
			int generic = typeName.IndexOf('<');
			int dot = typeName.LastIndexOf('.', generic < 0 ? typeName.Length - 1 : generic);
			return dot < 0 ? typeName : typeName.Substring(dot + 1);
		}
		/// <summary>The name with its linked-field marks taken off («MultiLink(Name)» gives Name).</summary>
		public static string RemoveMultiLink(string typeName) {
			if (string.IsNullOrEmpty(typeName)) return typeName;
			return System.Text.RegularExpressions.Regex.Replace(typeName, @"«MultiLink\((.*?)\)»", "$1");
		}
	}
}
