using System;
using System.ComponentModel;

namespace DevExpress.ZenmeRix.Constants
{
    /// <summary>
    /// Represents a list of common string constants.
    /// </summary>
    public sealed class Str
    {
        /// <summary>
        /// Whitespace string. Carriage-Return LineFeed (Used in Windows)
        /// </summary>		
        public const string CarriageReturnLineFeed = "\r\n";
        /// <summary>
        /// Whitespace string. Carriage-Return (Used in Mac OS X)
        /// </summary>
        public const string CarriageReturn = "\r";
        /// <summary>
        /// Whitespace string. LineFeed (Used in Unix)
        /// </summary>
        public const string LineFeed = "\n";
        /// <summary>
        /// Whitespace string. Tab.
        /// </summary>	
        public const string Tab = "\t";
        /// <summary>
        /// Whitespace string. Space.
        /// </summary>	
        public const string Space = " ";
        /// <summary>
        /// Dot (period) string. 
        /// </summary>
        public const string Dot = ".";
        /// <summary>
        /// Colon string. 
        /// </summary>
        public const string Colon = ":";
        /// <summary>
        /// Semicolon string. 
        /// </summary>
        public const string Semicolon = ";";
        /// <summary>
        /// Double quote string. 
        /// </summary>
        public const string DoubleQuote = "\"";
        /// <summary>
        /// Comma string.
        /// </summary>
        public const string Comma = ",";
        /// <summary>
        /// Single backslash string.
        /// </summary>
        public const string BackSlash = @"\";
        /// <summary>
        /// Single forward slash string.
        /// </summary>
        public const string ForwardSlash = @"/";
        /// <summary>
        /// Single asterisk string.
        /// </summary>
        public const string Asterisk = @"*";
        /// <summary>
        /// Single open paren string.
        /// </summary>
        public const string OpenParen = "(";
        /// <summary>
        /// Single close paren string.
        /// </summary>
        public const string CloseParen = ")";
        /// <summary>
        /// Equal sign string.
        /// </summary>
        public const string EqualsSign = "=";
        /// <summary>
        /// Bit group delimiter (e.g. PartD and PartDv5 - 'v').
        /// </summary>
        public const string BitGroupDelimiter = "v";
        /// <summary>
        /// New name placeholder used in declaration replacements.
        /// </summary>
        public const string NewName = "%NewName%";
        /// <summary>
        /// No public access.
        /// </summary>
        private Str() { }

        /// <summary>
        /// Represents commonly used sCode Issues in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class CodeIssues
        {
            /// <summary>
            /// Represents an owner for issue named "AbstractMemberCannotBeDeclaredInNonabstractClass". Used for autocomplete purposes.
            /// </summary>
            public const string AbstractMemberCannotBeDeclaredInNonabstractClass = "Abstract member cannot be declared in nonabstract class";
            /// <summary>
            /// Represents an owner for issue named "AbstractMemberCannotBePrivate". Used for autocomplete purposes.
            /// </summary>
            public const string AbstractMemberCannotBePrivate = "Abstract member cannot be private";
            /// <summary>
            /// Represents an owner for issue named "AbstractMemberCannotBeSealed". Used for autocomplete purposes.
            /// </summary>
            public const string AbstractMemberCannotBeSealed = "Abstract member cannot be marked as sealed";
            /// <summary>
            /// Represents an owner for issue named "AbstractMemberCannotBeVirtual". Used for autocomplete purposes.
            /// </summary>
            public const string AbstractMemberCannotBeVirtual = "Abstract member cannot be marked as virtual";
            /// <summary>
            /// Represents an owner for issue named "AbstractMemberCannotDeclareABody". Used for autocomplete purposes.
            /// </summary>
            public const string AbstractMemberCannotDeclareABody = "Abstract member cannot declare a body";
            /// <summary>
            /// Represents an owner for issue named "AccessorInAnInterfaceCannotHaveModifiers". Used for autocomplete purposes.
            /// </summary>
            public const string AccessorInAnInterfaceCannotHaveModifiers = "Accessor in an interface cannot have modifiers";
            /// <summary>
            /// Represents an owner for issue named "AnonymousMethodCannotHaveParamsParameter". Used for autocomplete purposes.
            /// </summary>
            public const string AnonymousMethodCannotHaveParamsParameter = "Anonymous method cannot have 'params' parameter";
            /// <summary>
            /// Represents an owner for issue named "AssignmentGlobalVariable". Used for autocomplete purposes.
            /// </summary>
            public const string AssignmentGlobalVariable = "Assignment to Global Variable";
            /// <summary>
            /// Represents an owner for issue named "ArrayElementsCannotBeOfStaticType". Used for autocomplete purposes.
            /// </summary>
            public const string ArrayElementsCannotBeOfStaticType = "Array elements cannot be of static type";
            /// <summary>
            /// Represents an owner for issue named "BaseKeywordIsNotValidInAStaticMember". Used for autocomplete purposes.
            /// </summary>
            public const string BaseKeywordIsNotValidInAStaticMember = "Keyword \"base\" is not valid in a static member";
            /// <summary>
            /// Represents an owner for issue named "BaseTypeConstructorsAreNotImplemented". Used for autocomplete purposes.
            /// </summary>
            public const string BaseTypeConstructorsAreNotImplemented = "Base type constructors are not implemented";
            /// <summary>
            /// Represents an owner for issue named "CanBeInitializedConditionally". Used for autocomplete purposes.
            /// </summary>
            public const string CanBeInitializedConditionally = "Can initialize conditionally";
            /// <summary>
            /// Represents an owner for issue named "CanCombineInitializationAndDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string CanCombineInitializationAndDeclaration = "Can combine initialization with declaration";
            /// <summary>
            /// Represents an owner for issue named "CanDeclareMvcView". Used for autocomplete purposes.
            /// </summary>
            public const string CanDeclareMvcView = "Can declare MVC View";
            /// <summary>
            /// Represents an owner for issue named "CanImplementBaseTypeConstructors". Used for autocomplete purposes.
            /// </summary>
            public const string CanImplementBaseTypeConstructors = "Can implement base type constructors";
            /// <summary>
            /// Represents an owner for issue named "CanInlineTemporaryVariable". Used for autocomplete purposes.
            /// </summary>
            public const string CanInlineTemporaryVariable = "Can inline temporary variable";
            /// <summary>
            /// Represents an owner for issue named "CanRemoveTypeQualifier". Used for autocomplete purposes.
            /// </summary>
            public const string CanRemoveTypeQualifier = "Can remove type qualifier";
            /// <summary>
            /// Represents an owner for issue named "CannotCreateInstanceOfAbstractClass". Used for autocomplete purposes.
            /// </summary>
            public const string CannotCreateInstanceOfAbstractClass = "Cannot create an instance of abstract class";
            /// <summary>
            /// Represents an owner for issue named "CannotCreateInstanceOfInterface". Used for autocomplete purposes.
            /// </summary>
            public const string CannotCreateInstanceOfInterface = "Cannot create an instance of interface";
            /// <summary>
            /// Represents an owner for issue named "CannotCreateInstanceOfStaticClass". Used for autocomplete purposes.
            /// </summary>
            public const string CannotCreateInstanceOfStaticClass = "Cannot create an instance of static class";
            /// <summary>
            /// Represents an owner for issue named "CannotDeclareVariableOfStaticType". Used for autocomplete purposes.
            /// </summary>
            public const string CannotDeclareVariableOfStaticType = "Cannot declare variable of static type";
            /// <summary>
            /// Represents an owner for issue named "CannotInheritFromSealedType". Used for autocomplete purposes.
            /// </summary>
            public const string CannotInheritFromSealedType = "Cannot inherit from sealed type";
            /// <summary>
            /// Represents an owner for issue named "CannotInheritFromSpecialValueTypeClass". Used for autocomplete purposes.
            /// </summary>
            public const string CannotInheritFromSpecialValueTypeClass = "Cannot inherit from special class 'System.ValueType'";
            /// <summary>
            /// Represents an owner for issue named "CannotInheritFromStaticClass". Used for autocomplete purposes.
            /// </summary>
            public const string CannotInheritFromStaticClass = "Cannot inherit from static class";
            /// <summary>
            /// Represents an owner for issue named "CannotUseRefOrOutParameterInsideAnAnonymousMethodBlock". Used for autocomplete purposes.
            /// </summary>
            public const string CannotUseRefOrOutParameterInsideAnAnonymousMethodBlock = "Cannot use ref or out parameter inside an anonymous method block";
            /// <summary>
            /// Represents an owner for issue named "CannotYieldInTheBodyOfACatchClause". Used for autocomplete purposes.
            /// </summary>
            public const string CannotYieldInTheBodyOfACatchClause = "Cannot yield in the body of a catch clause";
            /// <summary>
            /// Represents an owner for issue named "CannotYieldInTheBodyOfAFinallyClause". Used for autocomplete purposes.
            /// </summary>
            public const string CannotYieldInTheBodyOfAFinallyClause = "Cannot yield in the body of a finally clause";
            /// <summary>
            /// Represents an owner for issue named "CannotYieldInTheBodyOfATryBlockWithACatchClause". Used for autocomplete purposes.
            /// </summary>
            public const string CannotYieldInTheBodyOfATryBlockWithACatchClause = "Cannot yield in the body of a try block with a catch clause";
            /// <summary>
            /// Represents an owner for issue named "CatchBlockSimplyReThrow". Used for autocomplete purposes.
            /// </summary>
            public const string CatchBlockSimplyReThrow = "Catch blocks that simply re-throw the same exception";
            /// <summary>
            /// Represents an owner for issue named "CaseStatementCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string CaseStatementCanBeUsed = "Case statement can be used";
            /// <summary>
            /// Represents an owner for issue named "CaseStatementHasIncorrectIntegerRangeExpression". Used for autocomplete purposes.
            /// </summary>
            public const string CaseStatementHasIncorrectIntegerRangeExpression = "Case statement has incorrect range of integers expression";
            /// <summary>
            /// Represents an owner for issue named "ComplexMember". Used for autocomplete purposes.
            /// </summary>
            public const string ComplexMember = "Complex member";
            /// <summary>
            /// Represents an owner for issue named "ConditionalCanBeFlattened". Used for autocomplete purposes.
            /// </summary>
            public const string ConditionalCanBeFlattened = "Conditional can be flattened";
            /// <summary>
            /// Represents an owner for issue named "ConstantCannotBeMarkedStatic". Used for autocomplete purposes.
            /// </summary>
            public const string ConstantCannotBeMarkedStatic = "Constant cannot be marked static";
            /// <summary>
            /// Represents an owner for issue named "ConstantCannotBeMarkedShared". Used for autocomplete purposes.
            /// </summary>
            public const string ConstantCannotBeMarkedShared = "Constant cannot be marked shared";
            /// <summary>
            /// Represents an owner for issue named "ConstructorCannotCallItself". Used for autocomplete purposes.
            /// </summary>
            public const string ConstructorCannotCallItself = "Constructor cannot call itself";
            /// <summary>
            /// Represents an owner for issue named "ConstructorMustDeclareABody". Used for autocomplete purposes.
            /// </summary>
            public const string ConstructorMustDeclareABody = "Constructor must declare a body";
            /// <summary>
            /// Represents an owner for issue named "ControlCannotLeaveTheBodyOfAFinallyClause". Used for autocomplete purposes.
            /// </summary>
            public const string ControlCannotLeaveTheBodyOfAFinallyClause = "Control cannot leave the body of a finally clause";
            /// <summary>
            /// Represents an owner for issue named "CircularBaseClassDependancy". Used for autocomplete purposes.
            /// </summary>
            public const string CircularBaseClassDependancy = "Circular base class dependency";
            /// <summary>
            /// Represents an owner for issue named "DeclarationCanBeMadeConstant". Used for autocomplete purposes.
            /// </summary>
            public const string DeclarationCanBeMadeConstant = "Declaration can be a constant";
            /// <summary>
            /// Represents an owner for issue named "DelegateCanBeReplacedWithLambdaExpression". Used for autocomplete purposes.
            /// </summary>
            public const string DelegateCanBeReplacedWithLambdaExpression = "Delegate can be replaced with lambda expression";
            /// <summary>
            /// Represents an owner for issue named "DelegateCannotBeStatic". Used for autocomplete purposes.
            /// </summary>
            public const string DelegateCannotBeStatic = "Delegate cannot be marked static";
            /// <summary>
            /// Represents an owner for issue named "DestructorMustDeclareABody". Used for autocomplete purposes.
            /// </summary>
            public const string DestructorMustDeclareABody = "Destructor must declare a body";
            /// <summary>
            /// Represents an owner for issue named "DuplicateCode". Used for autocomplete purposes.
            /// </summary>
            public const string DuplicateCode = "Duplicate code";
            /// <summary>
            /// Represents an owner for issue named "DuplicateLocalDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string DuplicateLocalDeclaration = "Duplicate local declaration";
            /// <summary>
            /// Represents an owner for issue named "DuplicatePropertyDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string DuplicatePropertyDeclaration = "Duplicate property declaration";
            /// <summary>
            /// Represents an owner for issue named "EmptyCatchClauseSupressesAnyErrors". Used for autocomplete purposes.
            /// </summary>
            public const string EmptyCatchClauseSupressesAnyErrors = "Catch block is empty";
            /// <summary>
            /// Represents an owner for issue named "EnvironmentNewLineCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string EnvironmentNewLineCanBeUsed = "Environment.NewLine can be used";
            /// <summary>
            /// Represents an owner for issue named "EnumerationCannotDeriveFromThisType". Used for autocomplete purposes.
            /// </summary>
            public const string EnumerationCannotDeriveFromThisType = "Enumeration cannot derive from this type";
            /// <summary>
            /// Represents an owner for issue named "EventAccessorsCannotHaveModifiers". Used for autocomplete purposes.
            /// </summary>
            public const string EventAccessorsCannotHaveModifiers = "Event accessors cannot have modifiers";
            /// <summary>
            /// Represents an owner for issue named "EventInInterfaceCannotHaveAddOrRemoveAccessors". Used for autocomplete purposes.
            /// </summary>
            public const string EventInInterfaceCannotHaveAddOrRemoveAccessors = "Interface events cannot have add or remove accessors";
            /// <summary>
            /// Represents an owner for issue named "ExpressionHasRedundancy". Used for autocomplete purposes.
            /// </summary>
            public const string ExpressionHasRedundancy = "Expression has redundancy";
            /// <summary>
            /// Represents an owner for issue named "ExpressionIsComplex". Used for autocomplete purposes.
            /// </summary>
            public const string ExpressionIsComplex = "Expression is complex";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodCannotHaveParameterArray". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodCannotHaveParameterArray = "Extension method cannot have a parameter array used with 'this' modifier";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodCannotHavePointerParameter". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodCannotHavePointerParameter = "Extension method cannot have a pointer parameter used with 'this' modifier";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodMissesSystemCoreReference". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodMissesSystemCoreReference = "Cannot define a new extension method because the compiler required type. Add a reference to System.Core assembly";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodMustBeDefinedInANonGenericStaticClass". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodMustBeDefinedInANonGenericStaticClass = "Extension method must be defined in a non-generic static class";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodMustBeDefinedInATopLevelStaticClass". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodMustBeDefinedInATopLevelStaticClass = "Extension method must be defined in a top level static class";
            /// <summary>
            /// Represents an owner for issue named "ExtensionMethodThisParameterShouldBeFirst". Used for autocomplete purposes.
            /// </summary>
            public const string ExtensionMethodThisParameterShouldBeFirst = "Parameter modifier 'this' should be the first parameter of extension method";
            /// <summary>
            /// Represents an owner for issue named "ExternMemberCannotDeclareABody". Used for autocomplete purposes.
            /// </summary>
            public const string ExternMemberCannotDeclareABody = "Extern member cannot declare a body";
            /// <summary>
            /// Represents an owner for issue named "ForEachActionCanBeCalled". Used for autocomplete purposes.
            /// </summary>
            public const string ForEachActionCanBeCalled = "ForEach Action can be called";
            /// <summary>
            /// Represents an owner for issue named "FieldCanBeMadeReadOnly". Used for autocomplete purposes.
            /// </summary>
            public const string FieldCanBeMadeReadOnly = "Field can be read-only";
            /// <summary>
            /// Represents an owner for issue named "GenericTypeCannotDeriveFromAttribute". Used for autocomplete purposes.
            /// </summary>
            public const string GenericTypeCannotDeriveFromAttribute = "Generic class cannot derive from Attribute";
            /// <summary>
            /// Represents an owner for issue named "HidesOuterDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string HidesOuterDeclaration = "Hides declaration from the outer scope";
            /// <summary>
            /// Represents an owner for issue named "ImplicitVariableCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string ImplicitVariableCanBeUsed = "Implicit variable can be used";
            /// <summary>
            /// Represents an owner for issue named "IndexerCannotBeStatic". Used for autocomplete purposes.
            /// </summary>
            public const string IndexerCannotBeStatic = "Indexer cannot be static";
            /// <summary>
            /// Represents an owner for issue named "IndexerMustHaveAtLeastOneParameter". Used for autocomplete purposes.
            /// </summary>
            public const string IndexerMustHaveAtLeastOneParameter = "Indexer must have at least one parameter";
            /// <summary>
            /// Represents an owner for issue named "InitializerCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string InitializerCanBeUsed = "Initializer can be used";
            /// <summary>
            /// Represents an owner for issue named "InterfaceCannotContainConstructors". Used for autocomplete purposes.
            /// </summary>
            public const string InterfaceCannotContainConstructors = "Interface cannot contain constructors";
            /// <summary>
            /// Represents an owner for issue named "InterfaceNameExpected". Used for autocomplete purposes.
            /// </summary>
            public const string InterfaceNameExpected = "Interface expected";
            /// <summary>
            /// Represents an owner for issue named "InterfaceMemberCannotHaveADefinition". Used for autocomplete purposes.
            /// </summary>
            public const string InterfaceMemberCannotHaveADefinition = "Interface member cannot have a definition";
            /// <summary>
            /// Represents an owner for issue named "LambdaExpressionCannotHaveParamsParameter". Used for autocomplete purposes.
            /// </summary>
            public const string LambdaExpressionCannotHaveParamsParameter = "Lambda expression cannot have 'params' parameter";
            /// <summary>
            /// Represents an owner for issue named "LocalIsNotDisposed". Used for autocomplete purposes.
            /// </summary>
            public const string LocalIsNotDisposed = "Undisposed local";
            /// <summary>
            /// Represents an owner for issue named "LocalIsntHoldingItsWeight". Used for autocomplete purposes.
            /// </summary>
            public const string LocalIsntHoldingItsWeight = "Local isn't holding its weight";
            /// <summary>
            /// Represents an owner for issue named "MemberCanBeShared". Used for autocomplete purposes.
            /// </summary>
            public const string MemberCanBeShared = "Member can be shared";
            /// <summary>
            /// Represents an owner for issue named "MemberCanBeStatic". Used for autocomplete purposes.
            /// </summary>
            public const string MemberCanBeStatic = "Member can be static";
            /// <summary>
            /// Represents an owner for issue named "MemberCanBeMoved". Used for autocomplete purposes.
            /// </summary>
            public const string MemberCanBeMoved = "Member can be moved to";
            /// <summary>
            /// Represents an owner for issue named "MemberCanMoveUp". Used for autocomplete purposes.
            /// </summary>
            public const string MemberCanMoveUp = "Member can move up";
            /// <summary>
            /// Represents an owner for issue named "MemberCannotBeSealedBecauseItIsNotAnOverride". Used for autocomplete purposes.
            /// </summary>
            public const string MemberCannotBeSealedBecauseItIsNotAnOverride = "Member cannot be sealed because it is not an override";
            /// <summary>
            /// Represents an owner for issue named "MemberMustDeclareABodyBecauseItIsNotMarkedAbstractOrExtern". Used for autocomplete purposes.
            /// </summary>
            public const string MemberMustDeclareABodyBecauseItIsNotMarkedAbstractOrExtern = "Member must declare a body because it is not marked abstract or extern";
            /// <summary>
            /// Represents an owner for issue named "MemberNamesCannotBeTheSameAsEnclosingType". Used for autocomplete purposes.
            /// </summary>
            public const string MemberNamesCannotBeTheSameAsEnclosingType = "Member names cannot be the same as their enclosing type";
            /// <summary>
            /// Represents an owner for issue named "MethodMustHaveAReturnType". Used for autocomplete purposes.
            /// </summary>
            public const string MethodMustHaveAReturnType = "Method must have a return type";
            /// <summary>
            /// Represents an owner for issue named "NestedCodeCanBeFlattened". Used for autocomplete purposes.
            /// </summary>
            public const string NestedCodeCanBeFlattened = "Nested code can be flattened";
            /// <summary>
            /// Represents an owner for issue named "NullCoalescingOperationCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string NullCoalescingOperationCanBeUsed = "Null coalescing operation can be used";
            /// <summary>
            /// Represents an owner for issue named "OnlyClassTypesCanContainDestructors". Used for autocomplete purposes.
            /// </summary>
            public const string OnlyClassTypesCanContainDestructors = "Only class types can contain destructors";
            /// <summary>
            /// Represents an owner for issue named "OperatorCannotBeAbstract". Used for autocomplete purposes.
            /// </summary>
            public const string OperatorCannotBeAbstract = "Operator cannot be abstract";
            /// <summary>
            /// Represents an owner for issue named "OperatorCannotHaveParamsParameter". Used for autocomplete purposes.
            /// </summary>
            public const string OperatorCannotHaveParamsParameter = "Operator cannot have 'params' parameter";
            /// <summary>
            /// Represents an owner for issue named "OperatorMustBeDeclaredStaticAndPublic". Used for autocomplete purposes.
            /// </summary>
            public const string OperatorMustBeDeclaredStaticAndPublic = "Operator must be declared static and public";
            /// <summary>
            /// Represents an owner for issue named "OperatorMustDeclareABody". Used for autocomplete purposes.
            /// </summary>
            public const string OperatorMustDeclareABody = "Operator must declare a body";
            /// <summary>
            /// Represents an owner for issue named "OverloadedUnaryOperatorTakesOneParameter". Used for autocomplete purposes.
            /// </summary>
            public const string OverloadedUnaryOperatorTakesOneParameter = "Overloaded unary operator takes one parameter";
            /// <summary>
            /// Represents an owner for issue named "OverrideMemberCannotBeNew". Used for autocomplete purposes.
            /// </summary>
            public const string OverrideMemberCannotBeNew = "Override member cannot be marked as new";
            /// <summary>
            /// Represents an owner for issue named "OverrideMemberCannotInheritSealedMember". Used for autocomplete purposes.
            /// </summary>
            public const string OverrideMemberCannotInheritSealedMember = "Cannot override inherited sealed member";
            /// <summary>
            /// Represents an owner for issue named "OverrideMemberCannotBeVirtual". Used for autocomplete purposes.
            /// </summary>
            public const string OverrideMemberCannotBeVirtual = "Override member cannot be marked as virtual";
            /// <summary>
            /// Represents an owner for issue named "OverrideMemberCannotChangeAccessRights". Used for autocomplete purposes.
            /// </summary>
            public const string OverrideMemberCannotChangeAccessRights = "Override member cannot change access rights";
            /// <summary>
            /// Represents an owner for issue named "ParamsParameterMustBeASingleDimensionalArray". Used for autocomplete purposes.
            /// </summary>
            public const string ParamsParameterMustBeASingleDimensionalArray = "The params parameter must be a single dimensional array";
            /// <summary>
            /// Represents an owner for issue named "ParamsParameterMustBeTheLastParameterInAFormalParameterList". Used for autocomplete purposes.
            /// </summary>
            public const string ParamsParameterMustBeTheLastParameterInAFormalParameterList = "The params parameter must be the last parameter in a formal parameter list";
            /// <summary>
            /// Represents an owner for issue named "PartialMethodCannotHaveModifiers". Used for autocomplete purposes.
            /// </summary>
            public const string PartialMethodCannotHaveModifiers = "Partial method cannot have access modifiers or the virtual, abstract, override, new, sealed, or extern modifiers";
            /// <summary>
            /// Represents an owner for issue named "PartialMethodCannotHaveOutParameters". Used for autocomplete purposes.
            /// </summary>
            public const string PartialMethodCannotHaveOutParameters = "Partial method cannot have out parameters";
            /// <summary>
            /// Represents an owner for issue named "PartialMethodHasOnlySinglePart". Used for autocomplete purposes.
            /// </summary>
            public const string PartialMethodHasOnlySinglePart = "Partial method has only single part";
            /// <summary>
            /// Represents an owner for issue named "PartialMethodMustBeDeclaratedInPartialType". Used for autocomplete purposes.
            /// </summary>
            public const string PartialMethodMustBeDeclaratedInPartialType = "Partial method must be declared within a partial class or partial struct";
            /// <summary>
            /// Represents an owner for issue named "PropertyCanBeAutoImplemented". Used for autocomplete purposes.
            /// </summary>
            public const string PropertyCanBeAutoImplemented = "Property can be auto-implemented";
            /// <summary>
            /// Represents an owner for issue named "PropertyCannotHaveVoidType". Used for autocomplete purposes.
            /// </summary>
            public const string PropertyCannotHaveVoidType = "Property cannot have void type";
            /// <summary>
            /// Represents an owner for issue named "ProtectedMemberCannotBeDeclaredInStruct". Used for autocomplete purposes.
            /// </summary>
            public const string ProtectedMemberCannotBeDeclaredInStruct = "Protected member cannot be declared in struct";
            /// <summary>
            /// Represents an owner for issue named "ProtectedMemberInSealedTypeWillBePrivate". Used for autocomplete purposes.
            /// </summary>
            public const string ProtectedMemberInSealedTypeWillBePrivate = "Protected member in sealed type will be private";
            /// <summary>
            /// Represents an owner for issue named "RedundantAttributeParentheses". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantAttributeParentheses = "Redundant attribute parentheses";
            /// <summary>
            /// Represents an owner for issue named "RedundantBaseConstructorCall". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantBaseConstructorCall = "Redundant base constructor call";
            /// <summary>
            /// Represents an owner for issue named "RedundantBaseQualifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantBaseQualifier = "Redundant base qualifier";
            /// <summary>
            /// Represents an owner for issue named "RedundantBooleanComparison". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantBooleanComparison = "Redundant boolean comparison";
            /// <summary>
            /// Represents an owner for issue named "RedundantCatchClause". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantCatchClause = "Redundant catch clause";
            /// <summary>
            /// Represents an owner for issue named "RedundantConstructor". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantConstructor = "Redundant constructor";
            /// <summary>
            /// Represents an owner for issue named "RedundantDelegateCreation". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantDelegateCreation = "Redundant delegate creation";
            /// <summary>
            /// Represents an owner for issue named "RedundantDestructor". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantDestructor = "Redundant destructor";
            /// <summary>
            /// Represents an owner for issue named "RedundantElseStatement". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantElseStatement = "Redundant else statement";
            /// <summary>
            /// Represents an owner for issue named "RedundantEmptyEventHandler". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantEmptyEventHandler = "Empty event handler";
            /// <summary>
            /// Represents an owner for issue named "RedundantEmptyNamespaceDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantEmptyNamespaceDeclaration = "Empty namespace declaration";
            /// <summary>
            /// Represents an owner for issue named "RedundantEmptySwitchStatement". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantEmptySwitchStatement = "Empty switch statement";
            /// <summary>
            /// Represents an owner for issue named "RedundantFieldInitialization". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantFieldInitialization = "Redundant field initialization";
            /// <summary>
            /// Represents an owner for issue named "RedundantFinallyBlock". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantFinallyBlock = "Empty finally block";
            /// <summary>
            /// Represents an owner for issue named "RedundantLambdaParameterExplicitTypeSpecification". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantLambdaParameterExplicitTypeSpecification = "Lambda parameter has redundant type specification";
            /// <summary>
            /// Represents an owner for issue named "RedundantMemberOverride". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantMemberOverride = "Redundant member override";
            /// <summary>
            /// Represents an owner for issue named "RedundantNamespaceReference". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantNamespaceReference = "Redundant namespace reference";
            /// <summary>
            /// Represents an owner for issue named "RedundantPartialModifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantPartialModifier = "Partial class has only a single part";
            /// <summary>
            /// Represents an owner for issue named "RedundantPrivateSetter". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantPrivateSetter = "Redundant private setter";
            /// <summary>
            /// Represents an owner for issue named "RedundantSealedModifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantSealedModifier = "Redundant sealed modifier";
            /// <summary>
            /// Represents an owner for issue named "RedundantSetterAccessor". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantSetterAccessor = "Redundant setter accessor";
            /// <summary>
            /// Represents an owner for issue named "RedundantStringFormatCall". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantStringFormatCall = "Redundant String.Format call";
            /// <summary>
            /// Represents an owner for issue named "RedundantMeQualifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantMeQualifier = "Redundant Me qualifier";
            /// <summary>
            /// Represents an owner for issue named "RedundantThisQualifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantThisQualifier = "Redundant this qualifier";
            /// <summary>
            /// Represents an owner for issue named "RedundantToStringCall". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantToStringCall = "Redundant ToString() call";
            /// <summary>
            /// Represents an owner for issue named "RedundantTypeQualifier". Used for autocomplete purposes.
            /// </summary>
            public const string RedundantTypeQualifier = "Redundant type qualifier";
            /// <summary>
            /// Represents an owner for issue named "ResultVariableCanBeRemoved". Used for autocomplete purposes.
            /// </summary>
            public const string ResultVariableCanBeRemoved = "Result variable can be removed";
            /// <summary>
            /// Represents an owner for issue named "SealedClassCannotBeAbstract". Used for autocomplete purposes.
            /// </summary>
            public const string SealedClassCannotBeAbstract = "Sealed class cannot be abstract";
            /// <summary>
            /// Represents an owner for issue named "StaticClassCannotBeAbstract". Used for autocomplete purposes.
            /// </summary>
            public const string StaticClassCannotBeAbstract = "Static class cannot be abstract";
            /// <summary>
            /// Represents an owner for issue named "SuspiciousThisUsage". Used for autocomplete purposes.
            /// </summary>
            public const string SuspiciousThisUsage = "Suspicious use of 'this' qualifier";
            /// <summary>
            /// Represents an owner for issue named "SuspiciousEqualToOperationUsage". Used for autocomplete purposes.
            /// </summary>
            public const string SuspiciousEqualToOperationUsage = "Suspicious equal-to operator usage";
            /// <summary>
            /// Represents an owner for issue named "SuspiciousInequalToOperationUsage". Used for autocomplete purposes.
            /// </summary>
            public const string SuspiciousInequalToOperationUsage = "Suspicious unequal-to operator usage";
            /// <summary>
            /// Represents an owner for issue named "StatementIsNotTerminated". Used for autocomplete purposes.
            /// </summary>
            public const string StatementIsNotTerminated = "Statement is not terminated";
            /// <summary>
            /// Represents an owner for issue named "StaticClassCannotBeSealed". Used for autocomplete purposes.
            /// </summary>
            public const string StaticClassCannotBeSealed = "Static class cannot be sealed";
            /// <summary>
            /// Represents an owner for issue named "StaticClassCannotContainProtectedMember". Used for autocomplete purposes.
            /// </summary>
            public const string StaticClassCannotContainProtectedMember = "Static class cannot contain protected member";
            /// <summary>
            /// Represents an owner for issue named "StaticClassCannotDeclareInstanceMember". Used for autocomplete purposes.
            /// </summary>
            public const string StaticClassCannotDeclareInstanceMember = "Cannot declare instance member in a static class";
            /// <summary>
            /// Represents an owner for issue named "StaticConstructorsCannotHaveAccessModifiers". Used for autocomplete purposes.
            /// </summary>
            public const string StaticConstructorsCannotHaveAccessModifiers = "Static constructors cannot have access modifiers";
            /// <summary>
            /// Represents an owner for issue named "StaticConstructorsMustBeParameterLess". Used for autocomplete purposes.
            /// </summary>
            public const string StaticConstructorsMustBeParameterLess = "Static constructors must be parameterless";
            /// <summary>
            /// Represents an owner for issue named "StringBuilderCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string StringBuilderCanBeUsed = "StringBuilder can be used";
            /// <summary>
            /// Represents an owner for issue named "StringCanBeMovedToResourceFile". Used for autocomplete purposes.
            /// </summary>
            public const string StringCanBeMovedToResourceFile = "String can be moved to resource file";
            /// <summary>
            /// Represents an owner for issue named "StringCompareCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string StringCompareCanBeUsed = "String.Compare can be used";
            /// <summary>
            /// Represents an owner for issue named "StringFormatCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string StringFormatCanBeUsed = "String.Format can be used";
            /// <summary>
            /// Represents an owner for issue named "StringIsNullOrEmptyCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string StringIsNullOrEmptyCanBeUsed = "String.IsNullOrEmpty can be used";
            /// <summary>
            /// Represents an owner for issue named "StructCannotContainParameterlessConstructor". Used for autocomplete purposes.
            /// </summary>
            public const string StructCannotContainParameterlessConstructor = "Struct cannot contain parameterless constructor";
            /// <summary>
            /// Represents an owner for issue named "SwitchMissesElseClause". Used for autocomplete purposes.
            /// </summary>
            public const string SwitchMissesElseClause = "Default branch is missing";
            /// <summary>
            /// Represents an owner for issue named "SwitchMissesEnumElementCase". Used for autocomplete purposes.
            /// </summary>
            public const string SwitchMissesEnumElementCase = "Case statements do not explicitly handle all enum values";
            /// <summary>
            /// Represents an owner for issue named "TernaryExpressionCanBeUsed". Used for autocomplete purposes.
            /// </summary>
            public const string TernaryExpressionCanBeUsed = "Ternary expression can be used";
            /// <summary>
            /// Represents an owner for issue named "ThisKeywordIsNotValidInAStaticMember". Used for autocomplete purposes.
            /// </summary>
            public const string ThisKeywordIsNotValidInAStaticMember = "Keyword this/Me is not valid in a static member";
            /// <summary>
            /// Represents an owner for issue named "ThisQulifierInGlobalContext". Used for autocomplete purposes.
            /// </summary>
            public const string ThisQulifierInGlobalContext = "Redundant use of 'this' qualifier in the global context";
            /// <summary>
            /// Represents an owner for issue named "TryStatementWithoutCatchOrFinally". Used for autocomplete purposes.
            /// </summary>
            public const string TryStatementWithoutCatchOrFinally = "Try statement without catch or finally";
            /// <summary>
            /// Represents an owner for issue named "TypeCanBeMovedToSeparateFile". Used for autocomplete purposes.
            /// </summary>
            public const string TypeCanBeMovedToSeparateFile = "Type can be moved to separate file";
            /// <summary>
            /// Represents an owner for issue named "TypeNameDoesNotCorrespondToFileName". Used for autocomplete purposes.
            /// </summary>
            public const string TypeNameDoesNotCorrespondToFileName = "Type name does not correspond to file name";
            /// <summary>
            /// Represents an owner for issue named "UnassignedVariableUsage". Used for autocomplete purposes.
            /// </summary>
            public const string UnassignedVariableUsage = "Possibly unassigned variable usage";
            /// <summary>
            /// Represents an owner for issue named "UndeclaredElement". Used for autocomplete purposes.
            /// </summary>
            public const string UndeclaredElement = "Undeclared element";
            /// <summary>
            /// Represents an owner for issue named "UnimplementedMember". Used for autocomplete purposes.
            /// </summary>
            public const string UnimplementedMember = "Member is not implemented";
            /// <summary>
            /// Represents an owner for issue named "UnusedAliasDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedAliasDeclaration = "Unused alias declaration";
            /// <summary>
            /// Represents an owner for issue named "UnusedDeclaration". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedDeclaration = "Unused declaration";
            /// <summary>
            /// Represents an owner for issue named "UnusedParameter". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedParameter = "Unused parameter";
            /// <summary>
            /// Represents an owner for issue named "UnusedLocal". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedLocal = "Unused variable";
            /// <summary>
            /// Represents an owner for issue named "UnusedPrivateMember". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedPrivateMember = "Unused member";
            /// <summary>
            /// Represents an owner for issue named "UnusedSetter". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedSetter = "Unused setter";
            /// <summary>
            /// Represents an owner for issue named "UnusedTypeParameter". Used for autocomplete purposes.
            /// </summary>
            public const string UnusedTypeParameter = "Unused type parameter";
            /// <summary>
            /// Represents an owner for issue named "VirtualMemberCannotBeDeclaredInSealedClass". Used for autocomplete purposes.
            /// </summary>
            public const string VirtualMemberCannotBeDeclaredInSealedClass = "Virtual member cannot be declared in sealed class";
            /// <summary>
            /// Represents an owner for issue named "VirtualMemberCannotBeDeclaredInStructures". Used for autocomplete purposes.
            /// </summary>
            public const string VirtualMemberCannotBeDeclaredInStructures = "Virtual member cannot be declared in structures";
            /// <summary>
            /// Represents an owner for issue named "VirtualMemberCannotBePrivate". Used for autocomplete purposes.
            /// </summary>
            public const string VirtualMemberCannotBePrivate = "Virtual member cannot be private";
            /// <summary>
            /// Represents an owner for issue named "VirtualMemberCallInConstructor". Used for autocomplete purposes.
            /// </summary>
            public const string VirtualMemberCallInConstructor = "Virtual call in constructor";
            /// <summary>
            /// No public access.
            /// </summary>
            private CodeIssues() { }
        }

        /// <summary>
        /// Represents commonly used C# keywords in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class CSharp
        {
            /// <summary>
            /// Represents a "void" C# keyword. Used for autocomplete purposes.
            /// </summary>
            public const string Void = "void";
            /// <summary>
            /// Represents a "unsafe" C# keyword. Used for autocomplete purposes.
            /// </summary>
            public const string Unsafe = "unsafe";
            /// <summary>
            /// Represents a "{" C# keyword. Used for autocomplete purposes.
            /// </summary>
            public const string BraceBegin = "{";
            /// <summary>
            /// Represents a "}" C# keyword. Used for autocomplete purposes.
            /// </summary>
            public const string BraceEnd = "}";
            /// <summary>
            /// No public access.
            /// </summary>
            private CSharp() { }
        }

        /// <summary>
        /// string constants for activeLanguage types.
        /// </summary>
        public sealed class Language
        {
            /// <summary> Used by BoolParser.LanguageTrue </summary>
            public const string True = "true";
            /// <summary> Used by BoolParser.LanguageFalse </summary>
            public const string False = "false";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string CSharp = "CSharp";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string VisualBasic = "Basic";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string CPlusPlus = "C/C++";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string CSS = "CSS";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string HTML = "HTML";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string XML = "HTML/XML";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string XMLOnly = "XML";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string XAML = "XAML";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string JavaScript = "JavaScript";
            /// <summary> Used by specifing the language in tools like CodeMaid </summary>
            public const string IDL = "IDL";
            /// <summary> Used by setting the maximum name length in tools like CodeMaid
            /// Note: both [ ] are allowed 
            ///   Quote: "...up to 1023 characters in Visual Basic and up to 511 characters in Visual C#..."
            /// </summary>
            public const int VisualBasicMaxNameLength = 1023;
            /// <summary> Used for setting in tools like CodeMaid </summary>
            public const int CSharpMaxNameLength = 511;
            /// <summary>
            /// No public access.
            /// </summary>
            private Language() { }
        }

        /// <summary>
        /// Represents commonly used "ConsolidatedLinesCount" preference setting in a type-safe format. 
        /// </summary>
        public sealed class StorageKey
        {
            /// <summary>
            /// These are key names that stored values are looked up by, matched on their exact
            /// text. Changing the text means values saved under the old key are no longer found.
            /// </summary>
            public const string General = "General";
            public const string Statistics = "Statistics";
            /// <summary>
            /// This key and ConsolidationExecutionCount below are two separate counters with
            /// distinct names. They must stay distinct, or one value would overwrite the other.
            /// </summary>
            public const string ConsolidatedLinesCount = "ConsolidatedLinesCount";
            public const string ConsolidationExecutionCount = "ConsolidationExecutionCount";
            /// <summary>
            /// No public access.
            /// </summary>
            private StorageKey() { }
        }

        /// <summary>
        /// Represents commonly used disable / enable comment tags in a type-safe format. Useful for autocomplete purposes.
        /// </summary>
        public sealed class Tag
        {
            /// <summary>
            /// Represents a "«Link(" tag. Used for autocomplete purposes.
            /// </summary>
            public const string LinkStart = "«Link(";
            /// <summary>
            /// Represents a ")»" tag. Used for autocomplete purposes.
            /// </summary>
            public const string LinkEnd = ")»";
            /// <summary>
            /// Represents a "<<<?" tag. Used for autocomplete purposes.
            /// </summary>
            public const string Open = "<<<?";
            /// <summary>
            /// Represents a "?>>>" tag. Used for autocomplete purposes.
            /// </summary>
            public const string Close = "?>>>";
            /// <summary>
            /// Represents a "<<<#" tag. Used for autocomplete purposes.
            /// </summary>
            public const string OpenSharp = "<<<#";
            /// <summary>
            /// Represents a "#>>>" tag. Used for autocomplete purposes.
            /// </summary>
            public const string CloseSharp = "#>>>";
            /// <summary>
            /// Represents a "<<" tag.
            /// </summary>
            public const string SecondaryOpen = "<<";
            /// <summary>
            /// Represents a ">>" tag.
            /// </summary>
            public const string SecondaryClose = ">>";
            /// <summary>
            /// No public access.
            /// </summary>
            private Tag() { }
        }

        /// <summary>
        /// string constants for C# types.
        /// </summary>
        public sealed class Type
        {
            /// <summary>
            /// Represents the name of the class Object.
            /// </summary>
            public const string Object = "object";
            /// <summary>
            /// No public access.
            /// </summary>
            private Type() { }
        }

        /// <summary>
        /// String constants for C# attributes.
        /// </summary>
        public sealed class Attribute
        {
            /// <summary>
            /// The 'Obsolete' attribute.
            /// </summary>
            public const string Obsolete = "Obsolete";

            /// <summary>
            /// The 'ComponentModel.EditorBrowsable' attribute.
            /// </summary>
            public const string EditorBrowsable = "EditorBrowsable";
            /// <summary>
            /// The 'ComponentModel.EditorBrowsableState.Never' value assigned to the 'ComponentModel.EditorBrowsable' attribute.
            /// </summary>
            public const string EditorBrowsableStateNever = "EditorBrowsableState.Never";

            /// <summary>
            /// No public access.
            /// </summary>
            private Attribute() { }
        }

        /// <summary>
        /// string constants for providers.
        /// </summary>
        public sealed class Provider
        {
            /// <summary>
            /// Provider Value for displaying the FormatLocalName
            /// based on options from the options page or none provided
            /// at all.
            /// </summary>
            public const string PropertyNameFromLocal = "PropertyNameFromLocal";

            /// <summary>
            /// Provider Value for displaying the FormatLocalName
            /// based on options from the options page or none provided
            /// at all.
            /// </summary>
            public const string PropertyNameFromField = "PropertyNameFromField";

            /// <summary>
            /// Provider Value for displaying the FormatLocalName
            /// based on options from the options page or none provided
            /// at all.
            /// </summary>
            public const string PropertyNameFromParam = "PropertyNameFromParam";

            /// <summary>
            /// Provider Value for displaying the FormatLocalName
            /// based on options from the options page or none provided
            /// at all.
            /// </summary>
            public const string FormatLocalName = "FormatLocalName";

            /// <summary>
            /// No public access.
            /// </summary>
            private Provider() { }
        }

        /// <summary>
        /// Represents commonly used refactorings in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class Refactorings
        {
            /// <summary>
            /// Represents a "ConditionalToCase" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string ConditionalToCase = "Conditional to Case";
            /// <summary>
            /// Represents a "ConvertToAutoImplementedProperty" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string ConvertToAutoImplementedProperty = "Convert to Auto-implemented Property";
            /// <summary>
            /// Represents a "ConvertToConstant" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string ConvertToConstant = "Convert to Constant";
            /// <summary>
            /// Represents a "ConvertToInitializer" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string ConvertToInitializer = "Convert to Initializer";
            /// <summary>
            /// Represents a "CompressToLambaExpression" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string CompressToLambdaExpression = "Compress to Lambda Expression";
            /// <summary>
            /// Represents a "CompressToNullCoalescingOperation" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string CompressToNullCoalescingOperation = "Compress to Null Coalescing Operation";
            /// <summary>
            /// Represents a "CompressToTernaryExpression" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string CompressToTernaryExpression = "Compress to Ternary Expression";
            /// <summary>
            /// Represents a "InitializeConditionally" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string InitializeConditionally = "Initialize Conditionally";
            /// <summary>
            /// Represents a "IntroduceForEachAction" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string IntroduceForEachAction = "Introduce ForEach Action";
            /// <summary>
            /// Represents a "MakeImplicit" refactoring. Used for autocomplete purpose.
            /// </summary>
            public const string MakeImplicit = "Make Implicit";
            /// <summary>
            /// Represents a "MakeMemberStatic" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string MakeMemberStatic = "Make Member Static";
            /// <summary>
            /// Represents a "MakeReadOnly" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string MakeReadOnly = "Make Read-only";
            /// <summary>
            /// Represents a "MoveInitializationToDeclaration" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string MoveInitializationToDeclaration = "Move Initialization to Declaration";
            /// <summary>
            /// Represents a "MoveTypeToFile" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string MoveTypeToFile = "Move Type to File";
            /// <summary>
            /// Represents a "RemoveEventHandler" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveEventHandler = "Remove Event Handler";
            /// <summary>
            /// Represents a "RemoveRedundantAssignment" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantAssignment = "Remove Redundant Assignment";
            /// <summary>
            /// Represents a "RemoveRedundantBaseQualifier" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantBaseQualifier = "Remove Redundant Base Qualifier";
            /// <summary>
            /// Represents a "RemoveRedundantCall" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantCall = "Remove Redundant Call";
            /// <summary>
            /// Represents a "RemoveRedundantConstructor" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantConstructor = "Remove Redundant Constructor";
            /// <summary>
            /// Represents a "RemoveRedundantDelegateCreation" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantDelegateCreation = "Remove Redundant Delegate Creation";
            /// <summary>
            /// Represents a "RemoveRedundantDestructor" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantDestructor = "Remove Redundant Destructor";
            /// <summary>
            /// Represents a "RemoveRedundantStringFormat" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantStringFormat = "Remove Redundant String.Format";
            /// <summary>
            /// Represents a "RemoveRedundantThisQualifier" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantThisQualifier = "Remove Redundant This Qualifier";
            /// <summary>
            /// Represents a "RemoveRedundantToStringCall" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantToStringCall = "Remove Redundant ToString Call";
            /// <summary>
            /// Represents a "RemoveRedundantTypeSpecification" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveRedundantTypeSpecification = "Remove Redundant Type Specification";
            /// <summary>
            /// Represents a "RemovePrivateSetter" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemovePrivateSetter = "Remove Private Setter";
            /// <summary>
            /// Represents a "RemoveSetter" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RemoveSetter = "Remove Setter";
            /// <summary>
            /// Represents a "RenameTypeToMatchFile" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string RenameTypeToMatchFile = "Rename Type to Match File";
            /// <summary>
            /// Represents a "ReplaceNestedConditional" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string ReplaceNestedConditional = "Replace Nested Conditional";
            /// <summary>
            /// Represents a "UseEnvironmentNewLine" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string UseEnvironmentNewLine = "Use Environment.NewLine";
            /// <summary>
            /// Represents a "UseStringCompare" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string UseStringCompare = "Use String.Compare";
            /// <summary>
            /// Represents a "UseStringFormat" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string UseStringFormat = "Use String.Format";
            /// <summary>
            /// Represents a "UseStringIsNullOrEmpty" refactoring. Used for autocomplete purposes.
            /// </summary>
            public const string UseStringIsNullOrEmpty = "Use String.IsNullOrEmpty";
            /// <summary>
            /// No public access.
            /// </summary>
            private Refactorings() { }
        }

        /// <summary>
        /// Represents commonly used TextCommands in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class TextCommand
        {
            /// <summary>
            /// Represents a "Marker" text command. Used for autocomplete purposes.
            /// </summary>
            public const string Marker = "Marker";
            /// <summary>
            /// Represents a "HardMarker" text command. Used for autocomplete purposes.
            /// </summary>
            public const string HardMarker = "HardMarker";
            /// <summary>
            /// Represents a "EndFormat" text command. Used for autocomplete purposes.
            /// </summary>
            public const string EndFormat = "EndFormat";
            /// <summary>
            /// Represents a "BeginFormat" text command. Used for autocomplete purposes.
            /// </summary>
            public const string BeginFormat = "BeginFormat";
            /// <summary>
            /// Represents a "StoreInsertionPoint" text command. Used for autocomplete purposes.
            /// </summary>
            public const string StoreInsertionPoint = "StoreInsertionPoint";
            /// <summary>
            /// Represents a "GotoInsertionPoint" text command. Used for autocomplete purposes.
            /// </summary>
            public const string GotoInsertionPoint = "GotoInsertionPoint";
            /// <summary>
            /// Represents a "GotoCutPoint" text command. Used for autocomplete purposes.
            /// </summary>
            public const string GotoCutPoint = "GotoCutPoint";
            /// <summary>
            /// Represents a "BlockAnchor" text command. Used for autocomplete purposes.
            /// </summary>
            public const string BlockAnchor = "BlockAnchor";
            /// <summary>
            /// Represents a "Field" text command. Used for autocomplete purposes.
            /// </summary>
            public const string Field = "Field";
            /// <summary>
            /// Represents a "FieldStart" text command. Used for autocomplete purposes.
            /// </summary>
            public const string FieldStart = "FieldStart";
            /// <summary>
            /// Represents a "FieldEnd" text command. Used for autocomplete purposes.
            /// </summary>
            public const string FieldEnd = "FieldEnd";
            /// <summary>
            /// Represents a "Target" text command. Used for autocomplete purposes.
            /// </summary>
            public const string Target = "Target";
            /// <summary>
            /// Represents a "FinalTarget" text command. Used for autocomplete purposes.
            /// </summary>
            public const string FinalTarget = "FinalTarget";
            /// <summary>
            /// Represents a "FinalTargetStart" text command. Used for autocomplete purposes.
            /// </summary>
            public const string FinalTargetStart = "FinalTargetStart";
            /// <summary>
            /// Represents a "FinalTargetEnd" text command. Used for autocomplete purposes.
            /// </summary>
            public const string FinalTargetEnd = "FinalTargetEnd";
            /// <summary>
            /// Represents a "ClearFields" text command. Used for autocomplete purposes.
            /// </summary>
            public const string ClearFields = "ClearFields";
            /// <summary>
            /// Represents a "Cursor" text command. Use Str.Caret instead.
            /// </summary>
            [Obsolete("Use Str.Caret instead."), EditorBrowsable(EditorBrowsableState.Never)]
            public const string Cursor = "Cursor";
            /// <summary>
            /// Represents a "Caret" text command. Used for autocomplete purposes.
            /// </summary>
            public const string Caret = "Caret";
            /// <summary>
            /// Represents a "Link" text command. Used for autocomplete purposes.
            /// </summary>
            public const string Link = "Link";
            /// <summary>
            /// Represents a "MultiLink" text command. Used for autocomplete purposes.
            /// </summary>
            public const string MultiLink = "MultiLink";
            /// <summary>
            /// Represents a "TextLink" text command. Used for autocomplete purposes.
            /// </summary>
            public const string TextLink = "TextLink";
            /// <summary>
            /// Represents a "TypeLink" text command. Used for autocomplete purposes.
            /// </summary>
            public const string TypeLink = "TypeLink";
            /// <summary>
            /// Represents a "TagLink" text command. Used for autocomplete purposes.
            /// </summary>
            public const string TagLink = "TagLink";
            /// <summary>
            /// No public access.
            /// </summary>
            private TextCommand() { }
        }

        /// <summary>
        /// Represents commonly aliased namespaces in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class Using
        {
            /// <summary>
            /// Represents a "System" using. Used for autocomplete purposes.
            /// </summary>
            public const string System = "System";
            /// <summary>
            /// Represents a "System.Collections" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemCollections = "System.Collections";
            /// <summary>
            /// Represents a "System.ComponentModel" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemComponentModel = "System.ComponentModel";
            /// <summary>
            /// Represents a "System.Configuration" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemConfiguration = "System.Configuration";
            /// <summary>
            /// Represents a "System.Data" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemData = "System.Data";
            /// <summary>
            /// Represents a "System.Drawing" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemDrawing = "System.Drawing";
            /// <summary>
            /// Represents a "System.Web" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWeb = "System.Web";
            /// <summary>
            /// Represents a "System.Web.Security" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebSecurity = "System.Web.Security";
            /// <summary>
            /// Represents a "System.Web.SessionState" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebSessionState = "System.Web.SessionState";
            /// <summary>
            /// Represents a "System.Web.UI" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUI = "System.Web.UI";
            /// <summary>
            /// Represents a "System.Web.UI.HtmlControls" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUIHtmlControls = "System.Web.UI.HtmlControls";
            /// <summary>
            /// Represents a "System.Web.UI.Page" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUIPage = "System.Web.UI.Page";
            /// <summary>
            /// Represents a "System.Web.UI.WebControls" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUIWebControls = "System.Web.UI.WebControls";
            /// <summary>
            /// Represents a "System.Web.UI.UserControl" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUIUserControl = "System.Web.UI.UserControl";
            /// <summary>
            /// Represents a "System.Web.UI.WebControls.WebParts" using. Used for autocomplete purposes.
            /// </summary>
            public const string SystemWebUIWebControlsWebParts = "System.Web.UI.WebControls.WebParts";
            /// <summary>
            /// No public access.
            /// </summary>
            private Using() { }
        }

        /// <summary>
        /// Represents commonly used action strings in a type-safe format. Useful for autocompleting entries that otherwise would have to be entered by hand.
        /// </summary>
        public sealed class Action
        {
            /// <summary>
            /// Represents a "Refactor Target Move Left". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorTargetMoveLeft = "Refactor Target Move Left";
            /// <summary>
            /// Represents a "Refactor Target Move Right". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorTargetMoveRight = "Refactor Target Move Right";
            /// <summary>
            /// Represents a "Refactor Target Move Up". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorTargetMoveUp = "Refactor Target Move Up";
            /// <summary>
            /// Represents a "Refactor Target Move Down". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorTargetMoveDown = "Refactor Target Move Down";
            /// <summary>
            /// Represents a "Refactor Focus Next". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorFocusNext = "Refactor Focus Next";
            /// <summary>
            /// Represents a "Refactor Focus Previous". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorFocusPrevious = "Refactor Focus Previous";
            /// <summary>
            /// Represents a "Refactor Accept". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorAccept = "Refactor Accept";
            /// <summary>
            /// Represents a "Refactor Cancel". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorCancel = "Refactor Cancel";
            /// <summary>
            /// Represents a "Refactor Target Check". Used for autocomplete purposes.
            /// </summary>
            public const string RefactorTargetCheck = "Refactor Target Check";
            /// <summary>
            /// Represents a "Text Replacer Show Next". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerShowNext = "Text Replacer Show Next";
            /// <summary>
            /// Represents a "Text Replacer Show Previous". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerShowPrevious = "Text Replacer Show Previous";
            /// <summary>
            /// Represents a "Text Replacer Accept". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerAccept = "Text Replacer Accept";
            /// <summary>
            /// Represents a "Text Replacer Accept All". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerAcceptAll = "Text Replacer Accept All";
            /// <summary>
            /// Represents a "Text Replacer Cancel". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerCancel = "Text Replacer Cancel";
            /// <summary>
            /// Represents a "Text Replacer Stop". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerStop = "Text Replacer Stop";
            /// <summary>
            /// Represents a "Text Replacer Suspend". Used for autocomplete purposes.
            /// </summary>
            public const string TextReplacerSuspend = "Text Replacer Suspend";
            /// <summary>
            /// No public access.
            /// </summary>
            private Action() { }
        }

        /// <summary>
        /// Represents commonly used insertion point names in a type-safe format. Useful for inline parameter descriptions.
        /// </summary>
        public sealed class InsertionPoints
        {
            /// <summary>
            /// Represents a "$TargetPicker$" insertion point. Used for autocomplete purposes.
            /// </summary>
            public const string TargetPicker = "$TargetPicker$";
            /// <summary>
            /// Represents a "$Refactoring$" insertion point. Used for autocomplete purposes.
            /// </summary>
            public const string Refactoring = "$Refactoring$";
            /// <summary>
            /// Represents a "$ZenmeRix$" insertion point. Used for autocomplete purposes.
            /// </summary>
            public const string DefaultZenmeRix = "$ZenmeRix$";

            public InsertionPoints() { }
        }

        /// <summary>
        /// These are names, attribute values and file extensions used when working with web pages,
        /// user controls and master pages.
        /// </summary>
        public sealed class Asp
        {
            /// <summary>
            /// This is a single character, separate from CS below, which already contains it.
            /// </summary>
            public const string Sharp = "#";
            /// <summary>
            /// Used by describing language (C#) for Page or user controls
            /// </summary>
            public const string CS = "C#";
            /// <summary>
            /// Used by describing language (VB) for Page or user controls
            /// </summary>
            public const string VB = "VB";
            /// <summary>
            /// Used by describing language for Page or user controls
            /// </summary>
            public const string Language = "Language";
            /// <summary>
            /// These are directive attribute names as they are written in page markup, casing
            /// included.
            /// </summary>
            public const string Inherits = "Inherits";
            public const string CodeBehind = "CodeBehind";
            public const string CodeFile = "CodeFile";
            public const string WebUserControl = "WebUserControl";
            public const string Qualified = "Qualified";
            public const string Universal = "Universal";

            // html element names & attrs
            public const string Runat = "runat";
            /// <summary>
            /// This is the value that goes with Runat, as in runat="server".
            /// </summary>
            public const string Server = "server";
            public const string Id = "id";
            /// <summary>
            /// This is the lowercase tag prefix for server controls, which is different from the
            /// Page directive name below.
            /// </summary>
            public const string asp = "asp";
            public const string Page = "Page";
            /// <summary>
            /// The element names here are lowercase, matching how the markup writes them.
            /// </summary>
            public const string Link = "link";
            public const string Style = "style";
            public const string Class = "class";
            /// <summary>
            /// This is the server-control property name, which is different from the plain HTML
            /// Class attribute above.
            /// </summary>
            public const string CssClass = "CssClass";

            /// <summary>
            /// The element names here are all lowercase.
            /// </summary>
            public const string Body = "body";
            public const string Head = "head";
            public const string Html = "html";
            public const string Form = "form";
            public const string Div = "div";

            /// <summary>
            /// This constant keeps its mixed casing as written.
            /// </summary>
            public const string AutoEventWireUp = "AutoEventWireUp";

            /// <summary>
            /// Each extension includes its leading dot, so it can be compared directly with
            /// extension strings that carry the dot; a dotless extension would not match.
            /// </summary>
            public const string MasterFileExt = ".master";
            public const string AspxFileExt = ".aspx";
            public const string AscxFileExt = ".ascx";
            public const string SkinFileExt = ".skin";

            /// <summary>
            /// These extensions also include their leading dot.
            /// </summary>
            public const string CssFilExt = ".css";
            public const string CsFileExt = ".cs";
            public const string VbFileExt = ".vb";

            /// <summary>
            /// These are validator control type names, written without a tag prefix.
            /// </summary>
            public const string CompareValidator = "CompareValidator";
            public const string RangeValidator = "RangeValidator";
            public const string CustomValidator = "CustomValidator";
            public const string RegularExpressionValidator = "RegularExpressionValidator";
            public const string RequiredFieldValidator = "RequiredFieldValidator";

            /// <summary>
            /// No public access.
            /// </summary>
            private Asp() { }
        }
    }

    /// <summary>
    /// Represents a wrapper for frequently used TextCommands. Adds type-safety when calling inside CodeProvider.InsertText() derivatives and manages TextCommand that require closing TextCommands.
    /// </summary>
    public sealed class TextCommands
    {
        /// <summary>
        /// No public access.
        /// </summary>
        private TextCommands() { }

        /// <summary>
        /// Returns a Link text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Link TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string Link(string name)
        {
            // The command name comes from Str.TextCommand.Link, so renaming that constant changes
            // the markup this returns.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Link, name);
        }

        /// <summary>
        /// Returns a TextLink text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the TextLink TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string TextLink(string name)
        {
            // The command name comes from Str.TextCommand.TextLink, and the name is passed as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.TextLink, name);
        }

        /// <summary>
        /// Returns a TypeLink text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the TypeLink TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string TypeLink(string name)
        {
            // The command name comes from Str.TextCommand.TypeLink, and the name is passed as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.TypeLink, name);
        }

        /// <summary>
        /// Returns a TagLink text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the TagLink TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string TagLink(string name)
        {
            // The command name comes from Str.TextCommand.TagLink, and the name is passed as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.TagLink, name);
        }

        /// <summary>
        /// Returns a MultiLink text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the MultiLink TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string MultiLink(string name)
        {
            // The command name comes from Str.TextCommand.MultiLink, and the name is passed as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.MultiLink, name);
        }

        /// <summary>
        /// Returns a Link text command and a Cursor text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Link and Cursor TextCommands. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string SelectedLink(string name)
        {
            // Link(name) is formatted before the wrapping, so the whole link markup, not just the
            // bare name, sits between the Caret and BlockAnchor markers. For a name of "TypeName",
            // the result is Caret, then the formatted Link command for "TypeName", then
            // BlockAnchor.
            return Selected(Link(name));
        }

        /// <summary>
        /// Returns the specified text surrounded by Caret and BlockAnchor text commands.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Caret and BlockAnchor TextCommands. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="text">The text to be selected.</param>
        public static string Selected(string text)
        {
            // Caret goes before the text and BlockAnchor after it, so the text ends up between the
            // two markers. Swapping them would move the caret to the other end of the text. Both
            // are properties, so each call formats a fresh command string; an empty text leaves
            // the two markers next to each other.
            return Caret + text + BlockAnchor;
        }

        /// <summary>
        /// Returns a Link text command and a Cursor text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the hard-coded Link and Cursor TextCommands.</para>
        /// <para>Use this function to return name selected in HTML without the side effects of the hard coded TextCommands.</para>
        /// <para>Example:</para>
        /// <para><c>Format_TypeName => SelectedLink("TypeName") => Link(TypeName)Cursor(Cursor)</c></para>
        /// </remarks>
        /// <param name="name">A link name that could be used by the refactoring author to position the cursor.</param>
        public static string FormatName(string name)
        {
            // This returns exactly what SelectedLink returns for the same name. Any change to
            // SelectedLink or Selected also changes this result.
            return SelectedLink(name);
        }

        /// <summary>
        /// Returns a StoreInsertionPoint text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the StoreInsertionPoint TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string StoreInsertionPoint()
        {
            // This overload passes only the command name. The overload below adds a name argument
            // to the same StoreInsertionPoint command.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.StoreInsertionPoint);
        }

        /// <summary>
        /// Returns a formatted StoreInsertionPoint TextCommand with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the StoreInsertionPoint TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A link name that can be used by the refactoring author to position the cursor.</param>
        public static string StoreInsertionPoint(string name)
        {
            // This formats the same command as the parameterless overload, with one extra argument
            // after the command name.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.StoreInsertionPoint, name);
        }

        /// <summary>
        /// Returns a Caret text command.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Cursor TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        [Obsolete("Use Caret instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public static string Cursor
        {
            // This forwards to Caret, so the obsolete property and Caret always return the same
            // markup. The "Cursor" command name in Str.TextCommand is never formatted here.
            get { return Caret; }
        }
        /// <summary>
        /// Returns a Caret text command.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Caret TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string Caret
        {
            // The command is formatted with no argument. Selected and Cursor both depend on this
            // getter.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Caret); }
        }

        /// <summary>
        /// Returns a BlockAnchor text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the BlockAnchor TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string BlockAnchor
        {
            // The command is formatted with no argument. Selected puts this after the text, so it
            // closes the span that Caret opens.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.BlockAnchor); }
        }

        /// <summary>
        /// Returns a GotoCutPoint text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the GotoCutPoint TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string GotoCutPoint
        {
            // This is formatted with no argument, so it never names a specific cut point.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.GotoCutPoint); }
        }

        /// <summary>
        /// Returns a GotoInsertionPoint text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the GotoInsertionPoint TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string GotoInsertionPoint
        {
            // This is formatted with no argument. The named form exists only for
            // StoreInsertionPoint.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.GotoInsertionPoint); }
        }

        /// <summary>
        /// Returns a BeginFormat text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the BeginFormat TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string BeginFormat
        {
            // BeginFormat is formatted with no argument. EndFormat below is the matching command.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.BeginFormat); }
        }

        /// <summary>
        /// Returns a EndFormat text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the EndFormat TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string EndFormat
        {
            // EndFormat is formatted with no argument. It is the matching command for BeginFormat
            // above.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.EndFormat); }
        }

        /// <summary>
        /// Returns a HardMarker text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the HardMarker TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string HardMarker
        {
            // This is formatted with no argument. It is a different command from Marker below.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.HardMarker); }
        }

        /// <summary>
        /// Returns a Marker text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Marker TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string Marker
        {
            // This is formatted with no argument. It is a different command from HardMarker above.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Marker); }
        }

        /// <summary>
        /// Returns a Field text command formatted with the specified name.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Field TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A name of the field provider in TemplateProviders.cs.</param>
        public static string Field(string name)
        {
            // This is the one-argument form of Field. The two-argument overload below adds a
            // description after the name.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Field, name);
        }

        /// <summary>
        /// Returns a Field text command formatted with the specified name and description.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Field TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="name">A name of the field provider in TemplateProviders.cs.</param>
        /// <param name="description">A description of the field function in TemplateProviders.cs.</param>
        public static string Field(string name, string description)
        {
            // The name is passed before the description. Swapping the two arguments would make the
            // field provider look up the description text as its name.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Field, name, description);
        }

        /// <summary>
        /// Returns a FieldStart text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FieldStart TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string FieldStart()
        {
            // This is the parameterless FieldStart. The overload below passes a description as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FieldStart);
        }

        /// <summary>
        /// Returns a FieldStart text command formatted with the specified description.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FieldStart TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="description">A description of the field function in TemplateProviders.cs.</param>
        public static string FieldStart(string description)
        {
            // The single argument here is a description, not a field name, unlike Field(name).
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FieldStart, description);
        }

        /// <summary>
        /// Returns a FieldEnd text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FieldEnd TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string FieldEnd()
        {
            // This is the parameterless FieldEnd. The overload below passes a description as the
            // only argument.
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FieldEnd);
        }

        /// <summary>
        /// Returns a FieldEnd text command formatted with the specified description.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FieldEnd TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        /// <param name="description">A description of the field function in TemplateProviders.cs.</param>
        public static string FieldEnd(string description)
        {
            // The single argument here is a description, in the same position as in
            // FieldStart(description).
            return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FieldEnd, description);
        }

        /// <summary>
        /// Returns a Target text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the Target TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string Target
        {
            // This is formatted with no argument. It is a different command from FinalTarget
            // below.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.Target); }
        }

        /// <summary>
        /// Returns a FinalTarget text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FinalTarget TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string FinalTarget
        {
            // This is formatted with no argument. FinalTargetStart and FinalTargetEnd below are
            // separate commands.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FinalTarget); }
        }

        /// <summary>
        /// Returns a FinalTargetStart text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FinalTargetStart TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string FinalTargetStart
        {
            // This is formatted with no argument. FinalTargetEnd below is the matching end
            // command.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FinalTargetStart); }
        }

        /// <summary>
        /// Returns a FinalTargetEnd text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the FinalTargetEnd TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string FinalTargetEnd
        {
            // This is formatted with no argument. FinalTargetStart above is the matching start
            // command.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.FinalTargetEnd); }
        }

        /// <summary>
        /// Returns a ClearFields text command with no explicit name argument.
        /// </summary>
        /// <remarks>
        /// <para>This function is a type-safe wrapper for the ClearFields TextCommand. Besides type-safety, this function also manages closing parentheses.</para>
        /// </remarks>
        public static string ClearFields
        {
            // This is formatted with no argument, so it carries no field name.
            get { return DevExpress.SolriNex.Core.SolriNex.TextCommands.Format(DevExpress.ZenmeRix.Constants.Str.TextCommand.ClearFields); }
        }

    }
}
