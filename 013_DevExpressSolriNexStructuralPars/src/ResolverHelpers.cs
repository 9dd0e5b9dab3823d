// Missing own part: the helpers the resolver and its filters call to match arguments, signatures and delegates
// (they take this part's TypeConversionMode and LambdaActivator), the Basic My.Forms lookup and the local cache.
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {
	public static class SignatureHelper {
		/// <summary>True when both have the same number of parameters, of the same types and directions.</summary>
		public static bool SignaturesMatch(ISourceTreeResolver resolver, IWithParameters first, IWithParameters second) {
			if (first == null || second == null) return first == second;
			IParameterElementCollection firstParameters = first.Parameters, secondParameters = second.Parameters;
			if (firstParameters.Count != secondParameters.Count) return false;
			for (int i = 0; i < firstParameters.Count; i++) {
				IParameterElement a = firstParameters[i], b = secondParameters[i];
				if (a.Direction != b.Direction) return false;
				string typeA = a.Type == null ? null : a.Type.FullName, typeB = b.Type == null ? null : b.Type.FullName;
				if (typeA != typeB) {
					IElement declarationA = resolver == null || a.Type == null ? null : resolver.ResolveExpression(a.Type);
					IElement declarationB = resolver == null || b.Type == null ? null : resolver.ResolveExpression(b.Type);
					if (declarationA == null || declarationA != declarationB) return false;
				}
			}
			return true;
		}
		public static bool IsParameterListEmpty(IParameterElementCollection parameters) {
			return parameters == null || parameters.Count == 0;
		}
		/// <summary>True when a method with methodParameters can stand for a delegate with delegateParameters:
		/// as many parameters, the same directions, and each delegate parameter's type converting to the method's.</summary>
		public static bool DelegateParametersMatch(ISourceTreeResolver resolver, IElement start, IParameterElementCollection methodParameters, IParameterElementCollection delegateParameters, TypeConversionMode mode) {
			int methodCount = methodParameters == null ? 0 : methodParameters.Count;
			int delegateCount = delegateParameters == null ? 0 : delegateParameters.Count;
			if (methodCount != delegateCount)
				return false;
			for (int i = 0; i < methodCount; i++) {
				IParameterElement methodParameter = methodParameters[i], delegateParameter = delegateParameters[i];
				if (methodParameter.Direction != delegateParameter.Direction)
					return false;
				if (!TypesConvert(resolver, delegateParameter.Type, methodParameter.Type, mode))
					return false;
			}
			return true;
		}
		/// <summary>True when the method returns what the delegate returns (both nothing, or the same type).</summary>
		public static bool TypesMatch(ISourceTreeResolver resolver, IElement start, IMemberElement method, IMemberElement delegateElement) {
			if (method == null || delegateElement == null)
				return false;
			ITypeReferenceExpression methodType = NonVoid(method.MemberTypeReference), delegateType = NonVoid(delegateElement.MemberTypeReference);
			if (methodType == null || delegateType == null)
				return methodType == delegateType;
			return TypesConvert(resolver, methodType, delegateType, TypeConversionMode.ImplicitConversion);
		}
		static ITypeReferenceExpression NonVoid(ITypeReferenceExpression type) {
			return type == null || type.Name == "void" || type.FullName == "System.Void" ? null : type;
		}
		/// <summary>Whether a value of type from converts to type to: by their declarations where the resolver finds both, else by the full type names.</summary>
		internal static bool TypesConvert(ISourceTreeResolver resolver, ITypeReferenceExpression from, ITypeReferenceExpression to, TypeConversionMode mode) {
			if (from == null || to == null)
				return from == to;
			if (TypeComparer.TypesAreEqual(resolver, from, to))
				return true;
			IElement fromType = resolver == null ? null : resolver.ResolveType(from);
			IElement toType = resolver == null ? null : resolver.ResolveType(to);
			if (fromType != null && toType != null)
				return TypeComparer.HasConversion(resolver, fromType, toType, mode);
			return LanguageService.GetFullTypeName(from.FullName) == LanguageService.GetFullTypeName(to.FullName);
		}
	}

	public static class ArgumentsHelper {
		/// <summary>Whether the reference names one of the generic element's type parameters.</summary>
		public static bool IsTypeParameter(ITypeReferenceExpression type, IGenericElement generic) {
			if (type == null || generic == null || generic.TypeParameters == null)
				return false;
			foreach (ITypeParameter parameter in generic.TypeParameters)
				if (parameter != null && parameter.Name == type.Name)
					return true;
			return false;
		}
		/// <summary>Whether the reference, its element type or one of its type arguments is a type parameter of the generic element.</summary>
		public static bool UsesTypeParameters(ITypeReferenceExpression type, IGenericElement generic) {
			if (type == null)
				return false;
			if (IsTypeParameter(type, generic))
				return true;
			if (type.BaseType != null && type.BaseType != type && UsesTypeParameters(type.BaseType, generic))
				return true;
			if (type.TypeArguments != null)
				foreach (ITypeReferenceExpression argument in type.TypeArguments)
					if (UsesTypeParameters(argument, generic))
						return true;
			return false;
		}
		public static Hashtable ResolveArgumentTypes(ISourceTreeResolver resolver, IExpressionCollection arguments) {
			return ResolveArgumentTypes(resolver, arguments, true);
		}
		/// <summary>The type of each argument (argument → type declaration); unresolved ones are left out.
		/// Lambdas have no type of their own: they are resolved only when resolveLambdas is set.</summary>
		public static Hashtable ResolveArgumentTypes(ISourceTreeResolver resolver, IExpressionCollection arguments, bool resolveLambdas) {
			Hashtable result = new Hashtable();
			if (resolver == null || arguments == null)
				return result;
			foreach (IExpression argument in arguments) {
				if (argument == null || result.ContainsKey(argument))
					continue;
				if (!resolveLambdas && argument is IAnonymousMethodExpression)
					continue;
				IElement type = resolver.ResolveExpression(argument);
				if (type != null)
					result.Add(argument, type);
			}
			return result;
		}
		/// <summary>The argument given for a parameter: the argument named after it where arguments are named
		/// (nameFirst: looked for before the positional one), else the one at its position; null when there is none.</summary>
		public static IExpression GetArgument(IExpressionCollection arguments, int index, string parameterName, bool nameFirst, bool isCaseSensitive) {
			if (arguments == null)
				return null;
			if (nameFirst && !string.IsNullOrEmpty(parameterName))
				foreach (IExpression argument in arguments) {
					IAssignmentExpression named = argument as IAssignmentExpression;
					if (named != null && named.LeftSide != null && string.Equals(named.LeftSide.Name, parameterName, isCaseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase))
						return named.RightSide;
				}
			return index >= 0 && index < arguments.Count ? arguments[index] : null;
		}
		public static IAnonymousMethodExpression GetLambdaExpressionFromArgument(IExpression argument) {
			return argument as IAnonymousMethodExpression;
		}
		/// <summary>Whether an argument of type argumentType may be passed for the parameter (for a params parameter,
		/// checkParamArray also lets a single item of the array's element type through).</summary>
		public static bool HasParamConversion(ISourceTreeResolver resolver, IParameterElement parameter, IElement argumentType, IExpression argument, bool checkParamArray, TypeConversionMode mode) {
			if (parameter == null || argumentType == null)
				return false;
			ITypeReferenceExpression parameterType = parameter.Type;
			if (parameterType == null)
				return true;
			IElement parameterDeclaration = resolver == null ? null : resolver.ResolveType(parameterType);
			if (parameterDeclaration == null)
				return LanguageService.GetFullTypeName(parameterType.FullName) == argumentType.FullName || parameterType.FullName == "object" || parameterType.FullName == "System.Object";
			if (TypeComparer.HasConversion(resolver, argumentType, parameterDeclaration, mode))
				return true;
			if (checkParamArray && parameter.IsParamArray && parameterType.BaseType != null) {
				IElement itemType = resolver.ResolveType(parameterType.BaseType);
				return itemType != null && TypeComparer.HasConversion(resolver, argumentType, itemType, mode);
			}
			return false;
		}
		/// <summary>Whether a method of the group the reference names fits the delegate.</summary>
		public static bool HasMethodGroupConversion(ISourceTreeResolver resolver, IDelegateElement delegateElement, IExpression methodGroupReference, TypeConversionMode mode) {
			if (resolver == null || delegateElement == null || methodGroupReference == null)
				return false;
			IMethodElement method = resolver.GetDeclaration(methodGroupReference) as IMethodElement;
			if (method == null)
				return false;
			ITypeElement type = method.ParentType;
			IEnumerable group = type == null ? (IEnumerable)new IElement[] { method } : type.Members;
			foreach (IElement member in group) {
				IMethodElement candidate = member as IMethodElement;
				if (candidate != null && candidate.Name == method.Name
					&& SignatureHelper.DelegateParametersMatch(resolver, methodGroupReference, candidate.Parameters, delegateElement.Parameters, mode)
					&& SignatureHelper.TypesMatch(resolver, methodGroupReference, candidate, delegateElement))
					return true;
			}
			return false;
		}
		/// <summary>Whether the lambda fits the delegate: as many parameters, each typed one of the delegate parameter's type.
		/// partialMatch: the counts agree but a typed parameter does not.</summary>
		internal static bool HasLambdaConversion(ISourceTreeResolver resolver, IDelegateElement delegateElement, IAnonymousMethodExpression lambda, LambdaActivator activator, TypeConversionMode mode, out bool partialMatch) {
			partialMatch = false;
			if (delegateElement == null || lambda == null)
				return false;
			IParameterElementCollection lambdaParameters = lambda.Parameters, delegateParameters = delegateElement.Parameters;
			int lambdaCount = lambdaParameters == null ? 0 : lambdaParameters.Count;
			int delegateCount = delegateParameters == null ? 0 : delegateParameters.Count;
			if (lambdaCount != delegateCount)
				return false;
			for (int i = 0; i < lambdaCount; i++) {
				ITypeReferenceExpression lambdaType = lambdaParameters[i].Type;
				if (lambdaType != null && !SignatureHelper.TypesConvert(resolver, delegateParameters[i].Type, lambdaType, mode)) {
					partialMatch = true;
					return false;
				}
			}
			if (activator != null)
				activator(lambda, delegateElement);
			return true;
		}
	}

	/// <summary>Basic's My.Forms: a property of the forms collection for each form of the project.</summary>
	public static class MyFormsResolver {
		/// <summary>The forms (types deriving from System.Windows.Forms.Form) named name, when type is the My.Forms collection; else an empty collection.</summary>
		public static IElementCollection ResolveMyFormsProperty(ISourceTreeResolver resolver, IElement type, string name) {
			IElementCollection result = new IElementCollection();
			ITypeElement formsType = type as ITypeElement;
			if (resolver == null || formsType == null || string.IsNullOrEmpty(name) || !(formsType.Name == "MyForms" || formsType.FullName.EndsWith("My.MyForms", StringComparison.OrdinalIgnoreCase)))
				return result;
			IElement root = (IElement)formsType.Solution ?? formsType.Project;
			if (root == null)
				return result;
			foreach (IElement element in ElementCollector.Collect(root, new ElementTypeFilter(typeof(ITypeElement)))) {
				ITypeElement form = element as ITypeElement;
				if (form != null && string.Equals(form.Name, name, StringComparison.OrdinalIgnoreCase) && form.Is(resolver, "System.Windows.Forms.Form"))
					result.Add(form);
			}
			return result;
		}
	}

	/// <summary>Declarations the resolver made for a member (a Basic name used without a declaration) that later lookups find again.</summary>
	public class LocalDeclarationCache {
		readonly List<IElement> _Locals = new List<IElement>();
		public void AddLocal(IElement declaration) {
			lock (_Locals)
				if (declaration != null && !_Locals.Contains(declaration))
					_Locals.Add(declaration);
		}
		public IElement Find(string name, bool caseSensitive) {
			lock (_Locals)
				foreach (IElement local in _Locals)
					if (string.Equals(local.Name, name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase))
						return local;
			return null;
		}
	}
}
