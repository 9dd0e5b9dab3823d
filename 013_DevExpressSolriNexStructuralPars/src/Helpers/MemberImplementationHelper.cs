/*
 * Builds the syntax-tree member that overrides or implements a base or interface member, and fills
 * its bodies with base calls or with a throw statement the caller supplies. ImplementMember is the
 * entry point. It clones the source member's language element when there is one; otherwise it
 * builds a new Method, Property or Event from the member's signature. It then sets the override
 * flags, visibility, explicit-implementation name and implements expression, depending on whether
 * the source is abstract, virtual or an interface member. Virtual overrides get bodies that
 * forward to the base member. A caller can then apply AddThrowStatementNode to the result to put a
 * throw into the body or the accessors.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.Helpers
{
  class MemberImplementationHelper
  {
    /// <summary>
    /// Name of the implicit setter parameter. It is the right side of the generated base assignment
    /// and the name of the parameter added to a new setter.
    /// </summary>
    const string STR_Value = "value";
    #region Helper Methods
    /// <summary>
    /// Copies each parameter as a new Param that holds only a name and a type reference. A
    /// parameter with an empty name, or whose type gives no type reference, is dropped, so the
    /// result can be shorter than the input. Null input gives null; an empty input gives an empty
    /// collection.
    /// </summary>
    static LanguageElementCollection CreateNewParameters(IParameterElementCollection parameters)
    {
      if (parameters == null)
        return null;
      LanguageElementCollection result = new LanguageElementCollection();

      foreach (IParameterElement parameter in parameters)
      {
        string paramName = parameter.Name; // Name never changse within the invocation of this method.
        TypeReferenceExpression typeExpr = SourceModelUtils.CreateTypeReferenceExpression(parameter.Type);

        if (!string.IsNullOrEmpty(paramName) && typeExpr != null)
        {
          Param param = new Param(paramName);
          param.MemberTypeReference = typeExpr;
          result.Add(param);
        }
      }

      return result;
    }

    /// <summary>
    /// Returns the member that ImplementMember goes on to adjust. With no source element, a Method,
    /// Property or Event is built from the IMemberElement signature, and any other element type
    /// gives null. With a source element, the element is cloned. For properties that are explicit,
    /// read-only or write-only, the clone also gets any accessors the original declares but the
    /// clone lacks.
    /// </summary>
    static Member GetClonnedMemberOrCreateNew(MemberImplementationArgs args, Member memberElement)
    {
      IMemberElement virtualMember = args.Member;
      if (virtualMember == null)
        return null;

      Member result;
      bool isExplicitImplementation = args.IsExplicitImplementation;

      if (memberElement == null)
      {
        switch (virtualMember.ElementType)
        {
          case LanguageElementType.Method:
            IMethodElement virtualMethod = virtualMember as IMethodElement;
            Method newMethod = new Method();
            result = newMethod;
            newMethod.MethodType = virtualMethod.MethodType;
            // Marks the new method to be generated with a code block, which the later body
            // builders can fill.
            newMethod.GenerateCodeBlock = true;

            LanguageElementCollection newMethodParameters = CreateNewParameters(virtualMethod.Parameters);
            // Parameters are added only when at least one survived filtering, so a parameterless
            // method gets no AddParameters call.
            if (newMethodParameters != null && newMethodParameters.Count > 0)
            {
              newMethod.AddParameters(newMethodParameters);
            }

            break;
          case LanguageElementType.Property:
            IPropertyElement virtualProperty = virtualMember as IPropertyElement;
            result = new Property();
            if (virtualProperty.GetMethod != null)
            {
              (result as Property).AddNode(new Get());
            }

            if (virtualProperty.SetMethod != null)
            {
              (result as Property).AddNode(new Set());
            }

            // When the source exposes neither accessor method, IsReadOnly decides: a read-only
            // property gets only a getter, and any other gets a getter and a setter.
            if (result.NodeCount == 0)
            {
              if (virtualProperty.IsReadOnly)
              {
                result.AddNode(new Get());
              }
              else
              {
                result.AddNode(new Get());
                result.AddNode(new Set());
              }
            }         // End of if there are no accessor methods

            // Only indexed properties take parameters. For example, an indexer with one int
            // parameter gets one Param, so its accessors can later pass that argument to the base
            // indexer.
            if (virtualProperty.IsIndexed)
            {
              LanguageElementCollection newPropertyParameters = CreateNewParameters(virtualProperty.Parameters);
              if (newPropertyParameters != null && newPropertyParameters.Count > 0)
              {
                ((Property)result).AddParameters(newPropertyParameters);
              }
            }

            break;
          case LanguageElementType.Event:
            result = new Event();
            break;
          default:
            return null;
        }   //   End of switch member type

        // Name and visibility are copied for all three built kinds. The type reference is copied
        // only when the source member carries a type through IHasType.
        result.Name = virtualMember.Name;
        if (virtualMember is IHasType)
          result.MemberTypeReference = SourceModelUtils.CreateTypeReferenceExpression((virtualMember as IHasType).Type);

        result.Visibility = virtualMember.Visibility;
      }
      else
      {
        // The clone keeps the source body and accessors. They stay unless AddBaseMemberCallNode or
        // AddThrowStatementNode replaces them later.
        result = memberElement.Clone() as Member;

        if (result is Method)
          (result as Method).GenerateCodeBlock = true;
        Property property = result as Property;

        if (property != null)
        {
          // The getter and setter checks read the original memberElement, not the clone, and the
          // branches are tried in order. A read-only or getter-only source ensures a getter, a
          // write-only or setter-only source ensures a setter, and anything else ensures both. For
          // example, a source with only a get accessor gives hasGetter true and hasSetter false,
          // so only a getter is added if missing.
          if (isExplicitImplementation || property.IsReadOnly || property.IsWriteOnly)
          {
            bool hasGetter = ((Property)memberElement).HasGetter;
            bool hasSetter = ((Property)memberElement).HasSetter;

            if (property.IsReadOnly || (hasGetter && !hasSetter))
            {
              if (!property.HasGetter)
                property.AddNode(new Get());
            }
            else if (property.IsWriteOnly || (hasSetter && !hasGetter))
            {
              if (!property.HasSetter)
                property.AddNode(new Set());
            }
            else
            {
              if (!property.HasGetter)
                property.AddNode(new Get());
              if (!property.HasSetter)
                property.AddNode(new Set());
            }
          }
        }   // End of if member is a property
      }

      return result;
    }

    /// <summary>
    /// Removing all children makes a new body replace the cloned one rather than follow it. Null is
    /// ignored.
    /// </summary>
    private static void ClearNodes(LanguageElement element)
    {
      if (element == null)
        return;
      element.Nodes.Clear();
    }

    /// <summary>
    /// Builds an the method call needed to implement the basemember override
    /// </summary>
    /// <param name="method">Source method reference</param>
    /// <param name="needReturn">Return or not to return.</param>
    private static LanguageElement BuildBaseMethodCallReference(Method method, bool needReturn)
    {
      // With needReturn the base call is built as an expression, so the caller can wrap it in a
      // Return; without it, the call is built as a statement. Each parameter name is passed
      // through in declaration order, so Foo(int a, string b) becomes a base call to Foo with
      // arguments a and b.
      BaseReferenceExpression baseRef = new BaseReferenceExpression();
      LanguageElement result;

      if (needReturn)
      {
        result = new MethodCallExpression(new MethodReferenceExpression(baseRef, method.Name, SourceRange.Empty));
      }
      else
      {
        result = new MethodCall();
        ((MethodCall)result).Qualifier = new MethodReferenceExpression(baseRef, method.Name, SourceRange.Empty);
      }
      result.Name = method.Name;
      foreach (LanguageElement param in method.Parameters)
      {
        if (result is MethodCallExpression)
        {
          ((MethodCallExpression)result).AddArgument(new SnippetExpression(param.Name));
        }
        else if (result is MethodCall)
        {
          ((MethodCall)result).AddArgument(new SnippetExpression(param.Name));
        }
      }
      return result;
    }

    /// <summary>
    /// Builds an Assignment afrter set method
    /// </summary>
    /// <param name="memberName">Source memberName</param>
    private static LanguageElement BuildAssignmentToBaseElementReference(string memberName, LanguageElementCollection parameters)
    {
      // For an indexed property the target is the base indexer, with one argument per parameter
      // name; otherwise it is base.memberName. The assigned value is a reference to the implicit
      // setter parameter.
      BaseReferenceExpression baseRef = new BaseReferenceExpression();
      Expression leftside = null;

      if (parameters != null && parameters.Count > 0)
      {
        leftside = GetIndexerExpressionWithParameters(baseRef, parameters);
      }
      else
      {
        leftside = new QualifiedElementReference(baseRef, memberName, SourceRange.Empty);
      }
      return new Assignment() { LeftSide = leftside, Expression = new ElementReferenceExpression(STR_Value) };
    }

    /// <summary>
    /// Builds a Return of the base element for a get method
    /// </summary>
    /// <param name="memberName">Source memberName</param>
    private static LanguageElement BuildReturnBaseElementReference(string memberName, LanguageElementCollection parameters)
    {
      // Uses the same target choice as the setter assignment, the base indexer or base.memberName,
      // and returns it as the getter body.
      BaseReferenceExpression baseRef = new BaseReferenceExpression();
      Expression leftside = null;

      if (parameters != null && parameters.Count > 0)
      {
        leftside = GetIndexerExpressionWithParameters(baseRef, parameters);
      }
      else
      {
        leftside = new QualifiedElementReference(baseRef, memberName, SourceRange.Empty);
      }
      return new Return(leftside);
    }

    /// <summary>
    /// Builds an indexer over the source expression with one argument per parameter name, in order.
    /// Either input being null gives null. Both callers reach this only with a non-empty parameter
    /// list.
    /// </summary>
    private static Expression GetIndexerExpressionWithParameters(Expression sourceExpression, LanguageElementCollection parameters)
    {
      if (sourceExpression == null)
        return null;

      if (parameters == null)
        return null;

      Expression result = new IndexerExpression(sourceExpression);

      foreach (LanguageElement parameter in parameters)
      {
        ((IndexerExpression)result).AddArgument(new ElementReferenceExpression(parameter.Name));
      }

      return result;
    }
    #endregion

    /// <summary>
    /// Add Basemethod Call or Return Base element with coreesponding Getter and Setter nodes for a given member
    /// </summary>
    private static void AddBaseMemberCallNode(Member clone)
    {
      // Turns a cloned override into a pass-through to its base. A method's whole body becomes one
      // base call. Each accessor of a property is emptied and given a base read or a base write.
      if (clone == null)
        return;

      if (clone is Method)
      {
        // Any method type other than Void counts as returning a value, so the base call result is
        // returned. A void method gets a plain call statement.
        bool needReturn = ((Method)clone).MethodType != MethodTypeEnum.Void;
        LanguageElement methodCall = BuildBaseMethodCallReference((Method)clone, needReturn);

        if (needReturn)
          methodCall = new Return((Expression)methodCall);

        ClearNodes(clone);
        clone.AddNode(methodCall);
      }
      else if (clone is Property)
      {
        Property property = (Property)clone;
        // Only the first two child nodes are inspected. Each is handled by its own type, so a get
        // and a set accessor are both handled whichever comes first.
        LanguageElement node1 = clone.NodeCount > 0 ? (LanguageElement)clone.Nodes[0] : null;
        LanguageElement node2 = clone.NodeCount > 1 ? (LanguageElement)clone.Nodes[1] : null;

        if (node1 is Get)
        {
          ClearNodes(node1);
          node1.AddNode(BuildReturnBaseElementReference(clone.Name, property.Parameters));
        }

        if (node2 is Get)
        {
          ClearNodes(node2);
          node2.AddNode(BuildReturnBaseElementReference(clone.Name, property.Parameters));
        }

        if (node1 is Set)
        {
          ClearNodes(node1);
          node1.AddNode(BuildAssignmentToBaseElementReference(clone.Name, property.Parameters));
        }

        if (node2 is Set)
        {
          ClearNodes(node2);
          node2.AddNode(BuildAssignmentToBaseElementReference(clone.Name, property.Parameters));
        }
      }
    }
    #region API
    /// <param name="element">The element.</param>
    /// <param name="removeLineTerminator">Whether or not to remove the line terminator.</param>
    /// <returns>A string snippet of generated code for the element.</returns>
    private static string GenerateCode(LanguageElement element, bool removeLineTerminator)
    {
      // Null gives an empty string. With removeLineTerminator the last line terminator is stripped
      // from the rendered text, so it can be appended inline, as is done with the generic modifier
      // added to an interface name prefix.
      if (element == null)
        return String.Empty;

      string result = ParserServices.LanguageService.GenerateElement(element);

      if (removeLineTerminator)
        result = ParserServices.StringService.RemoveLastLineTerminator(result);

      return result;
    }

    /// <summary>
    /// Generates an overridden or implemented member for a type based on whether it is needed as an interface implementation, overridable member or abstract memebr implementation
    /// Depending on the scenario it clones the member from the interface member or the base member and adds appropriate base method calls.
    /// </summary>
    /// <param name="args">MemberImplementation args that specifies element</param>
    /// <returns>Generated member for the member implementation or override</returns>
    public static Member ImplementMember(MemberImplementationArgs args)
    {
      if (args == null)
        return null;

      IMemberElement virtualMember = args.Member;

      if (virtualMember == null)
        return null;

      TypeDeclaration typeDeclaration = args.ActiveType;
      bool isInterfaceMember = args.IsInterfaceMember;
      bool isExplicitImplementation = args.IsExplicitImplementation;

      // A source that is itself a LanguageElement is converted directly. Otherwise the member
      // element stays null unless the following check converts it.
      Member memberElement = virtualMember is LanguageElement ? virtualMember.ToLanguageElement() as Member : null;

      //  This condition is needed to clone default implementations
      //  of interfaces, placed in assembly source. Typically, COM objects
      //  have the default property values.
      if ((memberElement == null) && (!virtualMember.InReferencedAssembly))
        memberElement = virtualMember.ToLanguageElement() as Member;
      // End of default implementation clone

      Member clone = GetClonnedMemberOrCreateNew(args, memberElement);
      if (clone == null)
        return null;

      // The steps run in a fixed order. Clone or build, reset IsNew, replace a method prototype,
      // copy the doc comment, then adjust by kind. A virtual non-interface member returns right
      // after getting its base calls, so it skips the interface and event steps; an abstract
      // member falls through to them.
      clone.IsNew = false;

      // A method prototype source replaces the clone with a bare Method. It carries only the name,
      // type reference, method type and a copy of the access specifiers.
      if (virtualMember is MethodPrototype)
      {
        clone = new Method();
        clone.Name = virtualMember.Name;
        clone.MemberTypeReference = (virtualMember as MethodPrototype).MemberTypeReference;
        ((Method)clone).MethodType = ((MethodPrototype)virtualMember).MethodType;
        clone.AccessSpecifiers = (virtualMember as MethodPrototype).AccessSpecifiers.Clone();
      }

      // Copy the doc comment
      if (memberElement != null && (memberElement).DocComment != null)
        clone.SetDocComment((XmlDocComment)((memberElement).DocComment.Clone()));

      if (!isInterfaceMember)
      {
        // An abstract member becomes an override with the abstract flag and all implements clauses
        // removed. Its cloned body is left as it is.
        if (virtualMember.IsAbstract)
        {
          #region Abstract
          clone.IsAbstract = false;
          clone.IsOverride = true;
          clone.IsNew = false;
          if (clone.Implements != null)
            clone.Implements.Clear();

          if (clone.ImplementsExpressions != null)
            clone.ImplementsExpressions.Clear();
          #endregion
        }
        else if (virtualMember.IsVirtual)
        {
          #region Override
          clone.IsVirtual = false;
          clone.IsOverride = true;
          clone.IsNew = false;
          // This is the only path that adds base calls, and the early return keeps the interface
          // and event handling from running.
          AddBaseMemberCallNode(clone);
          return clone;
          #endregion
        }
      }

      if (isInterfaceMember)
      {
        #region Interface members are processed separately
        // The prefix is the interface's name, taken from its language element when one exists and
        // otherwise from its declared name. The rendered generic modifier is appended to it. That
        // modifier comes from the interface element, or else from the active type.
        TypeDeclaration parentType = virtualMember.ParentType.ToLanguageElement() as TypeDeclaration;
        string namePrefix = parentType == null ? virtualMember.ParentType.Name : parentType.Name;
        GenericModifier generic = parentType != null ?
          parentType.GenericModifier : typeDeclaration != null ? typeDeclaration.GenericModifier : null;

        if (generic != null)
          namePrefix += GenerateCode(generic, true);

        // With CalculateName, an explicit implementation is renamed to prefix, type access
        // operator and member name, and given default visibility. Any other interface member is
        // made public.
        if (isExplicitImplementation && args.CalculateName)
        {
          clone.Name = namePrefix + ParserServices.LanguageService.TypeAccessOperator + clone.Name;
          clone.IsDefaultVisibility = true;
        }
        else
          clone.Visibility = MemberVisibility.Public;

        // The implements expression is the prefix plus operator plus member name. For an indexed
        // property it is the interface prefix alone.
        if (isExplicitImplementation)
        {
          string implementsPrefix = namePrefix;
          if (clone.ElementType != LanguageElementType.Property || !(clone as IPropertyElement).IsIndexed)
            implementsPrefix += ParserServices.LanguageService.TypeAccessOperator + virtualMember.Name;
          clone.AddImplementsExpression(new SnippetExpression(implementsPrefix));
        }
        #endregion
      }

      if (virtualMember is IEventElement)
      {
        #region Event implementation..

        // Add and remove accessors are created only for an explicit event implementation whose
        // clone has no child nodes yet.
        if (isExplicitImplementation && clone.NodeCount == 0)
        {
          clone.AddNode(new EventAdd());
          clone.AddNode(new EventRemove());
        }
        #endregion
      }

      return clone;
    }

    /// <summary>
    /// Replaces the body of a method, or of the accessors of a property or event, with the given throw statement.
    /// If a property has no accessors, a setter (unless read-only) and a getter are added that contain the throw statement.
    /// </summary>
    /// <param name="member">Child Member</param>
    /// <param name="throwStatement">Your own throwstatement LanguageElement.</param>
    public static void AddThrowStatementNode(LanguageElement member, LanguageElement throwStatement)
    {
      // A null member or statement does nothing, and elements other than Method, Property or Event
      // are left unchanged. For properties and events, the statement goes into each of the first
      // two child nodes.
      if (member == null || throwStatement == null)
        return;

      if (member is Method)
      {
        ClearNodes(member);
        member.AddNode(throwStatement);
      }
      else if (member is Property || member is Event)
      {
        LanguageElement node1 = member.NodeCount > 0 ? (LanguageElement)member.Nodes[0] : null;
        LanguageElement node2 = member.NodeCount > 1 ? (LanguageElement)member.Nodes[1] : null;

        if (node1 != null)
        {
          ClearNodes(node1);
          node1.AddNode(throwStatement);
        }

        if (node2 != null)
        {
          ClearNodes(node2);
          node2.AddNode(throwStatement);
        }

        // New accessors are created only when a property has no child nodes at all; an event with
        // none gets nothing. The setter gets an explicit value parameter of the property's type,
        // and the getter is added after the setter.
        if (node1 == null && node2 == null && member is Property)
        {
          Property property = (Property)member;

          if (!property.IsReadOnly)
          {
            Set setter = new Set();
            setter.AddParameter(new Param(property.MemberType, STR_Value));
            setter.AddNode(throwStatement);
            member.AddNode(setter);
          }

          Get getter = new Get();
          getter.AddNode(throwStatement);
          member.AddNode(getter);
        }
      }
    }
    #endregion
  }
}
