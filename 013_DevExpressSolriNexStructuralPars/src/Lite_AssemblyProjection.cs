/*
 * Describes methods and properties as plain data (a name, a kind, a return or property type and an
 * ordered parameter list) and turns them into code-model elements through a MetaDataConverterBase.
 * A ProjectedMember collects its parameters through AddParameter, and CreateMember then builds
 * either a method or a property and makes it public. Type references are built only at that point,
 * by recursive calls to CreateTypeReferenceExpression. Each parameter, getter, setter and return
 * type gets its own freshly built type expression.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using System.Reflection;
using DevExpress.CodeParser;

namespace DevExpress.SolriNex.StructuralParser
{
    internal class ProjectedMemberParameter
    {
        public ProjectedMemberParameter(string name, ProjectedMemberTypeReference type, ArgumentDirection direction)
        {
            Name = name;
            Type = type;
            Direction = direction;
        }
        public ProjectedMemberTypeReference Type { get; private set; }
        public string Name { get; private set; }
        public ArgumentDirection Direction { get; private set; }
    }

    /// <summary>
    /// A type reference is either a bare name or an ITypeInfo, chosen by the constructor used. It
    /// may carry generic arguments added in order and, in TypeInfo mode only, an array flag.
    /// </summary>
    internal class ProjectedMemberTypeReference
    {
        private enum Mode
        {
            Name,
            TypeInfo
        }
        private Mode _Mode;
        private string _Name;
        private ITypeInfo _Info;
        private List<ProjectedMemberTypeReference> _GenericArguments;
        private bool _IsArray;

        /// <summary>
        /// Every constructor goes through here, so _GenericArguments is never null and an empty
        /// list means a non-generic reference.
        /// </summary>
        private ProjectedMemberTypeReference(Mode mode)
        {
            _Mode = mode;
            _GenericArguments = new List<ProjectedMemberTypeReference>();
        }
        public ProjectedMemberTypeReference(string name)
            : this(Mode.Name)
        {
            _Name = name;
        }
        public ProjectedMemberTypeReference(ITypeInfo info)
            : this(info, false)
        {
        }
        public ProjectedMemberTypeReference(ITypeInfo info, bool isArray)
            : this(Mode.TypeInfo)
        {
            _Info = info;
            _IsArray = isArray;
        }
        public void AddGenericArgument(ProjectedMemberTypeReference genericArgument)
        {
            _GenericArguments.Add(genericArgument);
        }
        /// <summary>
        /// Name mode resolves from the string alone, while TypeInfo mode lets the converter build
        /// from the metadata object.
        /// </summary>
        private ITypeReferenceExpression CreateSimpleTypeReferenceExpression(MetaDataConverterBase converter)
        {
            if (_Mode == Mode.Name)
                return converter.CreateSimpleTypeReferenceExpression(_Name);
            return converter.NewTypeReference(_Info);
        }
        /// <summary>
        /// Without generic arguments the simple form is used. With them, each argument is built
        /// first, and the whole reference becomes null if any argument is null or builds to null,
        /// so a partially resolved generic type is never returned.
        /// </summary>
        public ITypeReferenceExpression CreateTypeReferenceExpression(MetaDataConverterBase converter)
        {
            ITypeReferenceExpression result = null;
            if (_GenericArguments.Count == 0)
                result = CreateSimpleTypeReferenceExpression(converter);
            else
            {
                LiteTypeReferenceExpressionCollection genericArguments = new LiteTypeReferenceExpressionCollection();
                foreach (ProjectedMemberTypeReference genericArgument in _GenericArguments)
                {
                    if (genericArgument == null)
                        return null;
                    ITypeReferenceExpression genericArgumentTypeReference = genericArgument.CreateTypeReferenceExpression(converter);
                    if (genericArgumentTypeReference == null)
                        return null;
                    genericArguments.Add(genericArgumentTypeReference);
                }
                // The generic form is always built from _Name, whatever the mode.
                result = converter.CreateSimpleGenericTypeReferenceExpression(_Name, genericArguments);
            }
            // Wraps whichever form was produced as a rank-1 array, so an int reference flagged as
            // an array becomes int[].
            if (_IsArray)
                return converter.CreateArrayTypeReferenceExpression(result, 1);
            return result;
        }
    }
    internal class ProjectedMember
    {
        private string _Name;
        private ProjectedMemberType _Type;
        private List<ProjectedMemberParameter> _Parameters;
        private ProjectedMemberTypeReference _MemberType;

        /// <summary>
        /// With no member type, a method becomes a procedure with no return value. CreateProperty
        /// reads _MemberType without a null check, so properties need one.
        /// </summary>
        public ProjectedMember(string name, ProjectedMemberType type) : this(name, type, null) {}
        public ProjectedMember(string name, ProjectedMemberType type, ProjectedMemberTypeReference memberType)
        {
            _Name = name;
            _Type = type;
            _MemberType = memberType;
            _Parameters = new List<ProjectedMemberParameter>();
        }
        /// <summary>
        /// Parameters added this way default to ArgumentDirection.In.
        /// </summary>
        public void AddParameter(string name, ProjectedMemberTypeReference type)
        {
            AddParameter(name, type, ArgumentDirection.In);
        }
        public void AddParameter(string name, ProjectedMemberTypeReference type, ArgumentDirection direction)
        {
            _Parameters.Add(new ProjectedMemberParameter(name, type, direction));
        }
        /// <summary>
        /// Any kind other than Method is built as a property. Visibility is forced to public only
        /// when the element exposes IMemberElementModifier.
        /// </summary>
        public IMemberElement CreateMember(MetaDataConverterBase converter)
        {
            IMemberElement result = _Type == ProjectedMemberType.Method ? CreateMethod(converter) : CreateProperty(converter);
            IMemberElementModifier modifier = result as IMemberElementModifier;
            if (modifier != null)
                modifier.SetVisibility(MemberVisibility.Public);
            return result;
        }
        /// <summary>
        /// Parameters are added in registration order, and each one's type expression is built anew
        /// on every call. The direction is set only when the parameter element supports
        /// IParameterElementModifier.
        /// </summary>
        private void AddParameters(IWithParametersModifier modifier, MetaDataConverterBase converter)
        {
            if (modifier == null)
                return;
            foreach (ProjectedMemberParameter parameter in _Parameters)
            {
                IParameterElement param = converter.CreateParameter(parameter.Name, parameter.Type.CreateTypeReferenceExpression(converter));
                IParameterElementModifier paramModifier = param as IParameterElementModifier;
                if (paramModifier != null)
                    paramModifier.SetDirection(parameter.Direction);
                modifier.AddParameter(param);
            }
        }
        /// <summary>
        /// The third argument marks whether any parameters exist. The getter is named get_ plus the
        /// name, returns the member type and takes all parameters. For a read-write property Item
        /// with parameter index, the result is get_Item(index) and set_Item(index, value).
        /// </summary>
        private IMemberElement CreateProperty(MetaDataConverterBase converter)
        {
            IPropertyElement result = converter.CreateProperty(_Name, _MemberType.CreateTypeReferenceExpression(converter), _Parameters.Count != 0);
            IMethodElement getter = converter.CreateGetter("get_" + _Name, _MemberType.CreateTypeReferenceExpression(converter));
            AddParameters(getter as IWithParametersModifier, converter);
            IMethodElement setter = null;
            // Only ReadWriteProperty gets a setter, so every other non-method kind ends up with a
            // getter alone.
            if (_Type == ProjectedMemberType.ReadWriteProperty)
            {
                setter = converter.CreateSetter("set_" + _Name);
                IMethodElementModifier setterModifier = setter as IMethodElementModifier;
                if (setterModifier != null)
                {
                    AddParameters(setterModifier, converter);
                    // The value parameter is appended after the indexer parameters, so it is
                    // always last.
                    IParameterElement valueParam = converter.CreateParameter("value", _MemberType.CreateTypeReferenceExpression(converter));
                    setterModifier.AddParameter(valueParam);
                }
            }
            IPropertyElementModifier propertyModifier = result as IPropertyElementModifier;
            if (propertyModifier != null)
            {
                propertyModifier.SetGetMethod(getter);
                if (setter != null)
                    propertyModifier.SetSetMethod(setter);
            }
            return result;
        }
        /// <summary>
        /// A null member type selects a procedure, and any other selects a function returning that
        /// type. Parameters are attached either way.
        /// </summary>
        private IMethodElement CreateMethod(MetaDataConverterBase converter)
        {
            IMethodElement result = null; 
            if (_MemberType == null)
                result = converter.CreateProcedure(_Name);
            else
                result = converter.CreateFunction(_Name, _MemberType.CreateTypeReferenceExpression(converter));
            AddParameters(result as IWithParametersModifier, converter);
            return result;
        }
    }
}
