/*
 * Generates source text for constructors of a target type that mirror a given set of base
 * constructors. For each non-private constructor it builds a new one named after the target type.
 * That constructor copies the visibility and static flag, has parameters with rewritten types, and
 * has an initializer that passes every parameter on. Its body holds the caret text for the first
 * constructor and the marker text for the others. For constructors declared in source, the doc
 * comment and attributes are emitted in front, with the original type's name replaced by the
 * target's. Resolving parameter types adds their namespaces to a list that all calls share.
 */
#region Using directives

using System;
using System.Collections.Generic;
using System.ComponentModel;

#endregion

namespace DevExpress.SolriNex.StructuralParser.Helpers
{
  [EditorBrowsable(EditorBrowsableState.Never)] // Hidden from CRL
  public class MissingConstructorsHelper
  {
    public const string DefaultIndent = "\t";
    private const string STR_SystemObject = "System.Object";

    /// <summary>
    /// Body snippets: the caret text goes into the first generated constructor and the marker text
    /// into every later one.
    /// </summary>
    public const string STR_Caret = "«Caret»";
    public const string STR_Marker = "«Marker»";

    #region StaticMethods
    /// <summary>
    /// Returns empty text for null inputs, for a constructor without a language element and for a
    /// private constructor, so private base constructors are never mirrored. The order is
    /// visibility and static flag first, then initializer and body, then parameters, then
    /// rendering.
    /// </summary>
    private static string GenerateConstructor(IMethodElement constructor, TypeDeclaration type, bool isFirst, List<string> dependantNamespaces)
    {
      if (constructor == null || type == null)
        return String.Empty;

      Method convertedConstructor = constructor.ToLanguageElement() as Method;
      if (convertedConstructor == null)
        return String.Empty;

      if (convertedConstructor.Visibility == MemberVisibility.Private)
        return String.Empty;

      string typeName = type.Name;
      Method result = new Method(typeName);

      SetConstructorProperties(type, result, convertedConstructor);

      SetConstructorNodes(result, convertedConstructor, isFirst);

      SetConstructorParameters(result, convertedConstructor, type, dependantNamespaces);

      // Support code is built only for constructors declared in source, not in a referenced
      // assembly. It is trimmed and put on the line before the constructor.
      string supportCode = constructor.InReferencedAssembly ? String.Empty : GetSupportElementsCode(convertedConstructor, typeName);
      string ctorCode = ParserServices.LanguageService.GenerateElement(result);

      return string.IsNullOrEmpty(supportCode) ? ctorCode : string.Format(@"{0}{2}{1}", supportCode.Trim(), ctorCode, Environment.NewLine);
    }

    private static SnippetCodeElement GenerateConstructorBody(bool isFirst)
    {
      string snippet = isFirst ? STR_Caret : STR_Marker;
      snippet += Environment.NewLine;
      return new SnippetCodeElement(snippet);
    }

    /// <summary>
    /// Clones the parameter and rewrites its type for the target. The resolved type's parent
    /// namespace is recorded once. Base type parameters are then mapped to the arguments the target
    /// passes to its primary ancestor. For class Derived : Base&lt;int&gt;, a parameter typed T
    /// becomes int, and one typed List&lt;T&gt; becomes List&lt;int&gt;. Finally the type is
    /// simplified for the target file and its namespace prefix stripped.
    /// </summary>
    private static Param GetConstructorParameter(Param param, TypeDeclaration type, List<string> dependantNamespaces)
    {
      if (param == null || type == null)
        return null;
      Param result = (Param)param.Clone();
      TypeReferenceExpression typeRef = param.MemberTypeReference;

      //  Get rid of the namespace in the parameter
      ITypeReferenceExpression expressionType = typeRef != null ? typeRef.GetElementType() : null;
      if (expressionType != null)
      {
        ITypeElement typeElement = expressionType.Resolve(ParserServices.SourceTreeResolver) as ITypeElement;
        if (typeElement != null)
        {
          if (typeElement.ParentNamespace != null)
          {
            string dependantNamespace = typeElement.ParentNamespace.FullName;
            if (!dependantNamespaces.Contains(dependantNamespace))
              dependantNamespaces.Add(dependantNamespace);
          }
        }
      }

      if (typeRef != null)
      {
        bool isNullable;

        IEnumerable<IElement> genericTypeParameters = GetGenericTypeParameters(typeRef, out isNullable);
        TypeReferenceExpression genericArguments = GetGenericTypeArguments(genericTypeParameters, type, typeRef, isNullable);
        if (genericArguments != null)
          typeRef = genericArguments;

        typeRef = SourceModelUtils.SimplifyTypeReference(type.FileNode, typeRef);

        string tokenedType = ParserServices.LanguageService.GenerateExpressionCode(typeRef);
        tokenedType = ParserServices.SourceModelService.StripNamespace(tokenedType);
        result.MemberTypeReference = new TypeReferenceExpression(tokenedType);
      }

      return result;
    }

    /// <summary>
    /// Builds a base initializer whose arguments are the source parameter names in order, so
    /// (string name, int id) gives the arguments name and id. The active element builder decides
    /// the language form.
    /// </summary>
    private static ConstructorInitializer GenerateInitializer(Method sourceConstructor)
    {
      if (sourceConstructor == null)
        return null;

      ElementBuilder builder = ParserServices.LanguageService.GetActiveElementBuilder();
      ExpressionCollection arguments = new ExpressionCollection();
      foreach (LanguageElement param in sourceConstructor.Parameters)
      {
        string paramName = param.Name;
        arguments.Add(new ElementReferenceExpression(paramName));
      }

      string constructorName = sourceConstructor.Name;
      ConstructorInitializer result = builder.BuildConstructorInitializer(constructorName, arguments);

      return result;
    }

    /// <summary>
    /// Null inputs give null, and entries that are not type parameters are copied as they are. For
    /// each type parameter, its position in its own generic modifier selects the argument at that
    /// position in the target's primary ancestor; a position that is not found counts as 0. A
    /// position past the ancestor's argument count leaves that argument out. For a generic
    /// reference the mapped arguments replace the originals, with nullability restored from
    /// isNullable. A bare type-parameter reference returns the mapped argument directly.
    /// </summary>
    private static TypeReferenceExpression GetGenericTypeArguments(IEnumerable<IElement> typeParameters, TypeDeclaration type, TypeReferenceExpression typeRef, bool isNullable)
    {
      if (typeParameters == null || type == null || typeRef == null)
        return null;

      TypeReferenceExpression result = (typeRef.Clone() as TypeReferenceExpression);
      result.TypeArguments.Clear();
      foreach (IElement param in typeParameters)
      {
        TypeParameter typeParam = param as TypeParameter;

        if (typeParam == null)
        {
          result.TypeArguments.Add(param.Clone());
          continue;
        }

        int index = 0;
        GenericModifier modifier = typeParam.Parent as GenericModifier;
        if (modifier != null)
          index = modifier.TypeParameters.IndexOf((TypeParameter)typeParam);

        if (index < 0)
          index = 0;

        ITypeReferenceExpression firstBaseClass = type.PrimaryAncestorType;
        ITypeReferenceExpressionCollection typeArgs = firstBaseClass.TypeArguments;

        if (typeArgs != null && index < typeArgs.Count)
        {
          TypeReferenceExpression argument = typeArgs[index].ToLanguageElement() as TypeReferenceExpression;
          if (argument != null)
          {
            if (typeRef.IsGeneric)
            {
              argument = argument.Clone() as TypeReferenceExpression;
              argument.IsNullable = isNullable;
              result.TypeArguments.Add(argument);
            }
            else
              return argument.Clone() as TypeReferenceExpression;
          }
        }
      }
      return result;
    }

    /// <summary>
    /// Collects what GetGenericTypeArguments has to map. When the reference names a type parameter,
    /// that is the only entry. Otherwise each type argument is added, as its type parameter when it
    /// names one, or as the argument itself. Nothing collected, as for a plain non-generic class,
    /// gives null.
    /// </summary>
    private static IEnumerable<IElement> GetGenericTypeParameters(TypeReferenceExpression typeRef, out bool isNullable)
    {
      isNullable = false;
      if (typeRef == null)
        return null;

      List<IElement> result = new List<IElement>();
      IElement typeParam = typeRef.GetDeclaration() as ITypeParameter;
      if (typeParam == null)
      {
        if (typeRef.IsGeneric && typeRef.TypeArguments.Count > 0)
        {
          for (int i = 0; i < typeRef.TypeArguments.Count; i++)
          {
            TypeReferenceExpression arg = typeRef.TypeArguments[i];

            if (arg != null)
            {
              // A nullable type-parameter argument is unwrapped so its type parameter can be found; the flag then
              // puts nullability back on the mapped argument.
              if (arg.IsNullable && arg.BaseType.GetDeclaration() is ITypeParameter)
              {
                isNullable = true;
                arg = arg.BaseType;
              }
              typeParam = arg.GetDeclaration() as ITypeParameter;
            }

            if (typeParam != null)
              result.Add(typeParam);
            else
              result.Add(arg);
          }
        }
      }
      else
        result.Add(typeParam);

      if (result.Count == 0)
        return null;

      // Entries are converted to language elements, so later code can read a TypeParameter's
      // parent GenericModifier.
      for (int i = 0; i < result.Count; i++)
      {
        result[i] = result[i].ToLanguageElement();
      }

      return result;
    }

    /// <summary>
    /// Renders the doc comment, with the owning type's name replaced by the target name, followed
    /// by clones of every attribute section, as one block of text. Null inputs give empty text.
    /// </summary>
    private static string GetSupportElementsCode(Member member, string targetTypeName)
    {
      if (member == null || targetTypeName == null)
        return String.Empty;

      LanguageElement current = null;
      ElementList elements = new ElementList();
      // DocComment
      if ((member).DocComment != null)
      {
        current = (LanguageElement)((member).DocComment.Clone());
        ReplaceTypeNameInXMLText(member, current as XmlDocComment, targetTypeName);
        elements.AddNode(current);
      }
      // Attributes
      for (int i = 0; i < member.AttributeSectionsCount; i++)
      {
        LanguageElement attributeSection = member.AttributeSections[i] as LanguageElement;
        if (attributeSection != null)
        {
          current = (LanguageElement)(attributeSection.Clone());
          elements.AddNode(current);
        }
      }

      return ParserServices.LanguageService.GenerateElement(elements);
    }

    private static void ReplaceTypeNameInXMLText(Member member, XmlDocComment xmlDocComment, string targetTypeName)
    {
      if (member == null || xmlDocComment == null || string.IsNullOrEmpty(targetTypeName))
        return;
      LanguageElement parentTypeDeclaration = member.GetParentTypeDeclaration();
      if (parentTypeDeclaration == null)
        return;
      ReplaceTypeNameInXMLTextInNodes(xmlDocComment.Nodes, parentTypeDeclaration.Name, targetTypeName);
    }

    /// <summary>
    /// Walks the doc comment tree. In text nodes every occurrence of the source name is replaced,
    /// including inside longer words. An attribute value is replaced only when it equals the name
    /// exactly. Any other node is searched recursively through its nodes and its detail nodes.
    /// </summary>
    private static void ReplaceTypeNameInXMLTextInNodes(NodeList nodes, string sourceTypeName, string targetTypeName)
    {
      if (nodes == null || string.IsNullOrEmpty(sourceTypeName) || string.IsNullOrEmpty(targetTypeName))
        return;
      for (int i = 0; i < nodes.Count; i++)
      {
        LanguageElement item = nodes[i] as LanguageElement;
        if (item is XmlText)
        {
          string str = item.Name;
          if (str.IndexOf(sourceTypeName) >= 0)
          {
            str = str.Replace(sourceTypeName, targetTypeName);
            item.Name = str;
          }
        }
        else if (item is XmlAttribute)
        {
          XmlAttribute attr = item as XmlAttribute;
          if (attr != null && attr.Value == sourceTypeName)
            attr.Value = targetTypeName;
        }
        else
        {
          ReplaceTypeNameInXMLTextInNodes(item.Nodes, sourceTypeName, targetTypeName);
          ReplaceTypeNameInXMLTextInNodes(item.DetailNodes, sourceTypeName, targetTypeName);
        }
      }
    }

    /// <summary>
    /// The initializer is added only when the source takes parameters, so a parameterless source
    /// constructor gives one with no explicit initializer.
    /// </summary>
    private static void SetConstructorNodes(Method newConstructor, Method sourceConstructor, bool isFirst)
    {
      if (sourceConstructor.ParameterCount > 0)
      {
        ConstructorInitializer initializer = GenerateInitializer(sourceConstructor);
        ElementBuilder builder = ParserServices.LanguageService.GetActiveElementBuilder();
        builder.AddConstructorInitializer(newConstructor, initializer);
      }

      // Add the body
      newConstructor.AddNode(GenerateConstructorBody(isFirst));
    }

    private static void SetConstructorParameters(Method newConstructor, Method sourceConstructor, TypeDeclaration type, List<string> dependantNamespaces)
    {
      if (newConstructor == null || sourceConstructor == null || type == null)
        return;
      foreach (Param param in sourceConstructor.Parameters)
      {
        Param newParams = GetConstructorParameter(param, type, dependantNamespaces);
        newConstructor.Parameters.Add(newParams);
      }
    }

    /// <summary>
    /// True for Protected, ProtectedAssembly and ProtectedPublic.
    /// </summary>
    private static bool IsProtectedVisibility(MemberVisibility visibility)
    {
      switch (visibility)
      {
        case MemberVisibility.ProtectedAssembly:
        case MemberVisibility.ProtectedPublic:
          return true;
      }
      return (visibility == MemberVisibility.Protected);
    }

    /// <summary>
    /// A sealed type cannot be derived from, so a protected constructor copied into it is made
    /// public; other visibilities are kept.
    /// </summary>
    private static void SetConstructorProperties(TypeDeclaration type, Method newConstructor, Method sourceConstructor)
    {
      if (newConstructor == null || sourceConstructor == null)
        return;
      newConstructor.MethodType = MethodTypeEnum.Constructor;
      newConstructor.Visibility = sourceConstructor.Visibility;
      if ((type.IsSealed) && IsProtectedVisibility(newConstructor.Visibility))
        newConstructor.Visibility = MemberVisibility.Public;
      newConstructor.IsStatic = sourceConstructor.IsStatic;
    }
    #endregion
    #region API
    /// <summary>
    /// The shorter overloads default to no code-block start and to a fresh namespace list, which is
    /// not returned to the caller.
    /// </summary>
    public static string GetConstructorsCode(IElementCollection constructors, TypeDeclaration type)
    {
      return GetConstructorsCode(constructors, type, false);
    }

    public static string GetConstructorsCode(IElementCollection constructors, TypeDeclaration type, bool isCodeBlockStart)
    {
      List<string> dependantNamespaces = new List<String>();
      return GetConstructorsCode(constructors, type, isCodeBlockStart, dependantNamespaces);
    }

    /// <summary>
    /// The generated texts are joined with no separator, and a leading new line is added unless
    /// isCodeBlockStart is set. isFirst is cleared after the first IMethodElement, even when that
    /// element produced empty text.
    /// </summary>
    public static string GetConstructorsCode(IElementCollection constructors, TypeDeclaration type, bool isCodeBlockStart, List<string> dependantNamespaces)
    {
      string result = string.Empty;
      if (constructors == null || type == null)
        return result;
      bool isFirst = true;
      foreach (IElement ctorElement in constructors)
      {
        IMethodElement constructor = ctorElement as IMethodElement;
        if (constructor != null)
        {
          result += GenerateConstructor(constructor, type, isFirst, dependantNamespaces);
          isFirst = false;
        }
      }
      return isCodeBlockStart ? result : Environment.NewLine + result;
    }
    #endregion
  }
}
