/*
 * Decides whether a member with parameters can accept a given argument list. For each parameter it
 * finds the argument by position or name. It then checks lambda conversion, method-group
 * conversion, or ordinary parameter conversion against the argument's resolved type. Argument
 * types are resolved once, either in the constructor or by the caller, and shared by every Apply
 * call. Callers can tune the check through properties: CheckExtensionMethod relaxes the first
 * parameter, ArgumentCanBeUnresolved tolerates arguments that cannot be resolved, and
 * MinMatchTable and Members hold the state that CanUseMinMatch needs. Lambda activations are
 * memoized in an ILambdaActivationCache.
 */
using System;
using System.Collections;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {
	public class MembersByArgumentTypesFilter : ElementFilterBase {
		ISourceTreeResolver _Resolver;
		IExpressionCollection _Arguments;
		Hashtable _ArgumentTypes;
		TypeConversionMode _Mode;
		/// <summary>
		/// Per-argument memo of CanUseMinMatch results. It stays null until a caller assigns it,
		/// and while it is null CanUseMinMatch always returns false.
		/// </summary>
		Hashtable _MinMatchTable;
		IElementCollection _Members;
		bool _CheckExtensionMethod;
		bool _ArgumentCanBeUnresolved;
		ILambdaActivationCache _LambdaCache;

		public MembersByArgumentTypesFilter(ISourceTreeResolver resolver, IExpressionCollection arguments)
			: this(resolver, arguments, TypeConversionMode.ImplicitConversion) {
		}

		/// <summary>
		/// Resolves the argument types here, so each later Apply call reuses them.
		/// </summary>
		public MembersByArgumentTypesFilter(ISourceTreeResolver resolver, IExpressionCollection arguments, TypeConversionMode mode) {
			if (resolver == null) {
				throw new ArgumentNullException("resolver");
			}
			_Resolver = resolver;
			_Arguments = arguments;
			_ArgumentTypes = ArgumentsHelper.ResolveArgumentTypes(_Resolver, arguments);
			_Mode = mode;
		}

		/// <summary>
		/// Takes argument types resolved by the caller. Passing null makes CompareParamTypes accept
		/// every member that has a parameter collection.
		/// </summary>
		public MembersByArgumentTypesFilter(ISourceTreeResolver resolver, IExpressionCollection arguments, Hashtable argumentTypes, TypeConversionMode mode) {
			if (resolver == null) {
				throw new ArgumentNullException("resolver");
			}
			_Resolver = resolver;
			_Arguments = arguments;
			_ArgumentTypes = argumentTypes;
			_Mode = mode;
		}

		/// <summary>
		/// Forwards to the public overload and discards its partialMatch result.
		/// </summary>
		bool HasLambdaConversion(ISourceTreeResolver resolver, IParameterElement parameter, IAnonymousMethodExpression lambda, TypeConversionMode mode) {
			bool partialMatch;
			return HasLambdaConversion(parameter, lambda, mode, out partialMatch);
		}

		bool HasMethodGroupConversion(ISourceTreeResolver resolver, IParameterElement parameter, IExpression methodGroupReference, TypeConversionMode mode) {
			if (resolver == null || parameter == null || methodGroupReference == null) {
				return false;
			}
			// For a params parameter this yields the element type, so a method group is tested
			// against the delegate behind that element type.
			ITypeReferenceExpression parameterType = GetParameterType(parameter);
			if (parameterType == null) {
				return false;
			}
			return ArgumentsHelper.HasMethodGroupConversion(resolver, TypeInferenceHelper.GetLambdaDelegate(resolver, parameterType), methodGroupReference, mode);
		}

		/// <summary>
		/// Returns true for null and for assignments, increments, decrements, method calls and
		/// method references.
		/// </summary>
		bool CanBeUsedForVoidType(IExpression expr) {
			if (expr == null) {
				return true;
			}
			return (expr is IAssignmentExpression || expr is IUnaryIncrementExpression || expr is IUnaryDecrementExpression || expr is IMethodCallExpression || expr is IMethodReferenceExpression);
		}
		/// <summary>
		/// Strips any number of enclosing parentheses. For example, ((x)) returns x.
		/// </summary>
		IExpression GetInnerExpression(IExpression expr) {
			if (expr == null) {
				return null;
			}
			Hashtable expressions = new Hashtable();
			return GetInnerExpression(expressions, expr);
		}
		IExpression GetInnerExpression(Hashtable expressions, IExpression expr) {
			if (expr == null) {
				return null;
			}
			// Each parenthesized expression already visited is recorded, so a repeated node ends
			// the descent and is returned as it is.
			if (expressions.ContainsKey(expr)) {
				return expr;
			}
			IParenthesizedExpression parenthExpr = expr as IParenthesizedExpression;
			if (parenthExpr != null) {
				IExpression innerExpr = parenthExpr.Expression;
				// A parenthesis with no inner expression is returned itself rather than null.
				if (innerExpr == null) {
					return parenthExpr;
				}
				expressions.Add(parenthExpr, null);
				return GetInnerExpression(expressions, innerExpr);
			}
			return expr;
		}
		/// <summary>
		/// Returns false when some member has a parameter that receives this argument and whose
		/// type equals the argument's resolved type exactly. Otherwise it returns true. Members
		/// must be set before this is called, and each answer is stored in MinMatchTable on first
		/// use.
		/// </summary>
		bool CanUseMinMatch(IExpression argument, int argumentIndex, bool isCaseSensitive) {
			if (argument == null || _MinMatchTable == null) {
				return false;
			}
			object boolValue = _MinMatchTable[argument];
			if (boolValue != null) {
				return (bool)boolValue;
			}
			bool canUseMinMatch = true;
			foreach (IElement element in _Members) {
				IWithParameters withParameters = element as IWithParameters;
				if (withParameters != null) {
					IParameterElementCollection memberParameters = withParameters.Parameters;
					if (memberParameters != null && memberParameters.Count != 0) {
						for (int j = 0, paramCount = memberParameters.Count; j < paramCount; j++) {
							IParameterElement parameter = memberParameters[j];

							IExpression arg = ArgumentsHelper.GetArgument(_Arguments, j, parameter.Name, true, isCaseSensitive);
							if (argument == arg) {
								IElement argumentType = _ArgumentTypes[argument] as IElement;
								if (CodeAnalysis.TypeComparer.TypesAreEqual(_Resolver, argumentType, parameter.Type)) {
									canUseMinMatch = false;
									// This only leaves the parameter loop. The remaining members
									// are still scanned, but the result can no longer become true.
									break;
								}
							}
						}
					}
				}
			}
			_MinMatchTable.Add(argument, canUseMinMatch);
			return canUseMinMatch;
		}

		/// <summary>
		/// A null parameter collection rejects the member. Null argument types accept it without
		/// further checks.
		/// </summary>
		bool CompareParamTypes(IParameterElementCollection parameters, IExpressionCollection arguments, Hashtable argumentTypes, TypeConversionMode mode) {
			if (parameters == null) {
				return false;
			}
			if (argumentTypes == null) {
				return true;
			}
			if (SignatureHelper.IsParameterListEmpty(parameters)) {
				if (arguments == null || arguments.Count == 0) {
					return true;
				}
			}
			bool isCaseSensitive = false;
			if (arguments != null && arguments.Count > 0) {
				// Case sensitivity is taken from the first argument and is used when arguments are
				// matched to parameters by name.
				isCaseSensitive = LiteModelUtils.IsCaseSensitive(arguments[0]);
			}
			for (int i = 0; i < parameters.Count; i++) {
				IParameterElement member = parameters[i];
				if (member == null) {
					return false;
				}
				string parameterName = LiteModelUtils.GetSignaturePart(member);
				IExpression arg = ArgumentsHelper.GetArgument(arguments, i, parameterName, false, isCaseSensitive);
				// A parameter with no argument ends the whole check. It succeeds only if that
				// parameter is params or optional, and later parameters are not examined.
				if (arg == null) {
					return member.IsParamArray || member.IsOptional;
				}
				else {
					TypeConversionMode argumentMode = mode;
					// For an extension method, the first parameter receives the extended instance
					// and is always checked with implicit conversion, whatever the configured
					// mode.
					if (i == 0 && CheckExtensionMethod) {
						argumentMode = TypeConversionMode.ImplicitConversion;
					}
					IExpression innerArg = GetInnerExpression(arg);
					IAnonymousMethodExpression lambda = ArgumentsHelper.GetLambdaExpressionFromArgument(innerArg);
					if (lambda != null) {
						// A lambda that cannot convert to the parameter's delegate rejects the
						// member unless unresolved arguments are allowed.
						if (!HasLambdaConversion(_Resolver, member, lambda, argumentMode)) {
							if (!_ArgumentCanBeUnresolved) {
								return false;
							}
						}
					}
					else {
						IElement ArgType = argumentTypes[arg] as IElement;
						IExpression methodGroupReference = LiteModelUtils.GetMethodGroupReference(arg);
						// The argument's type could not be resolved. In that case an arglist or a
						// method group that converts is still accepted.
						if (ArgType == null) {
							if ((member.IsArgList && SourceModelUtils.IsArglistExpression(arg) && (arg is IWithArguments)) ||
								(HasMethodGroupConversion(_Resolver, member, methodGroupReference, mode))) {
								continue;
							}
							// A local implicitly typed variable that holds a lambda is checked as
							// that lambda. Its result decides the parameter, and a failure is not
							// tolerated even when unresolved arguments are allowed.
							IImplicitVariable implicitVar = _Resolver.FindLocalDeclaration(arg) as IImplicitVariable;
							if (implicitVar != null) {
								IAnonymousMethodExpression anonymousMethodExpression = GetInnerExpression(implicitVar.Expression) as IAnonymousMethodExpression;
								if (anonymousMethodExpression != null) {
									if (HasLambdaConversion(_Resolver, member, anonymousMethodExpression, argumentMode)) {
										continue;
									}
									else {
										return false;
									}
								}
							}
							if (_ArgumentCanBeUnresolved) {
								continue;
							}
						}
						// When neither conversion exists the member is rejected. A
						// still-unresolved type reaches this line only when unresolved arguments
						// are not allowed.
						if (!ArgumentsHelper.HasParamConversion(_Resolver, member, ArgType, arg, true, argumentMode) && !HasMethodGroupConversion(_Resolver, member, methodGroupReference, mode)) {
							return false;
						}
					}
				}
			}
			return true;
		}

		public override bool Apply(IElement element) {
			if (element == null) {
				return false;
			}
			if (!(element is IWithParameters)) {
				return false;
			}
			IWithParameters withParameters = (IWithParameters)element;
			return CompareParamTypes(withParameters.Parameters, _Arguments, _ArgumentTypes, _Mode);
		}

		/// <summary>
		/// With no delegate, the lambda is returned as it is. Otherwise the result is looked up or
		/// stored per pair of lambda and delegate.
		/// </summary>
		IAnonymousMethodExpression ActivateLambda(IAnonymousMethodExpression lambda, IDelegateElement delegateElement) {
			if (delegateElement == null) {
				return lambda;
			}

			// A SourceTreeResolver supplies its own cache on every call. With any other resolver,
			// one LambaInfoCache is created and kept for this filter's lifetime.
			SourceTreeResolver sourceTreeResolver = _Resolver as SourceTreeResolver;
			if (sourceTreeResolver != null) {
				_LambdaCache = sourceTreeResolver.GetLambdaCache();
			}
			if (_LambdaCache == null) {
				_LambdaCache = new LambaInfoCache();
			}

			if (_LambdaCache.Contains(lambda, delegateElement)) {
				return _LambdaCache.GetActivatedLambda(lambda, delegateElement);
			}
			// The lambda is activated with the delegate's parameter types. The result is cached
			// even when it is null.
			IAnonymousMethodExpression RetVal = TypeInferenceHelper.ActivateLambdaExpression(lambda, TypeInferenceHelper.GetParameterTypes(delegateElement.Parameters)) as IAnonymousMethodExpression;
			_LambdaCache.AddActivatedLambda(lambda, delegateElement, RetVal);
			return RetVal;
		}
		ITypeReferenceExpression GetParameterType(IParameterElement parameter) {
			if (parameter == null) {
				return null;
			}
			ITypeReferenceExpression parameterType = parameter.Type;
			if (parameterType == null) {
				return null;
			}
			// For a params array the element type is used. For example, params int[] values yields
			// int.
			if (parameter.IsParamArray) {
				return parameterType.BaseType;
			}
			return parameterType;
		}
		/// <summary>
		/// partialMatch is false unless ArgumentsHelper sets it. The lambda is activated through
		/// ActivateLambda, so repeated checks against the same delegate reuse the cached
		/// activation.
		/// </summary>
		public bool HasLambdaConversion(IParameterElement parameter, IAnonymousMethodExpression lambda, TypeConversionMode mode, out bool partialMatch) {
			partialMatch = false;
			if (_Resolver == null || parameter == null || lambda == null) {
				return false;
			}
			ITypeReferenceExpression parameterType = GetParameterType(parameter);
			if (parameterType == null) {
				return false;
			}
			IDelegateElement delegateElement = TypeInferenceHelper.GetLambdaDelegate(_Resolver, parameterType);
			// A parameter type with no delegate rejects the lambda, except in Visual Basic. There,
			// the match succeeds when the parameter's declared type is the system delegate type
			// resolved for the lambda.
			if (delegateElement == null) {
				if (!ParserServices.IsInVisualBasic(lambda)) {
					return false;
				}
				return _Resolver.GetDeclaration(parameterType) == _Resolver.ResolveSystemDelegateType(lambda);
			}
			return ArgumentsHelper.HasLambdaConversion(_Resolver, delegateElement, lambda, new LambdaActivator(ActivateLambda), mode, out partialMatch);
		}

		/// <summary>
		/// Must be assigned for CanUseMinMatch to work. Otherwise that method always returns false.
		/// </summary>
		public Hashtable MinMatchTable {
			get {
				return _MinMatchTable;
			}
			set {
				_MinMatchTable = value;
			}
		}

		/// <summary>
		/// The candidate members that CanUseMinMatch scans to see whether any of them takes an
		/// argument's exact type.
		/// </summary>
		public IElementCollection Members {
			get {
				return _Members;
			}
			set {
				_Members = value;
			}
		}

		/// <summary>
		/// When true, the first parameter is checked with implicit conversion regardless of Mode.
		/// </summary>
		public bool CheckExtensionMethod {
			get {
				return _CheckExtensionMethod;
			}
			set {
				_CheckExtensionMethod = value;
			}
		}

		public TypeConversionMode Mode {
			get { return _Mode; }
			set { _Mode = value; }
		}

		/// <summary>
		/// When true, arguments whose type cannot be resolved, and lambdas that fail to convert, do
		/// not reject a member.
		/// </summary>
		public bool ArgumentCanBeUnresolved {
			get { return _ArgumentCanBeUnresolved; }
			set { _ArgumentCanBeUnresolved = value; }
		}
	}
}
