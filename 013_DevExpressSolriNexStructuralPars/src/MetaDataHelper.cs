/*
 * Converts metadata descriptions of types, members and custom attributes into language elements
 * through one lazily created converter shared by all callers. A typical conversion clears the
 * converter's cache, builds the element, copies the cache's element-to-metadata pairs into a
 * caller dictionary and then clears the converter cache again. Overloads that take no dictionary
 * pass a new one, so those pairs are discarded. GetLanguageElement dispatches on whether the info
 * is a member, a type or a custom attribute, while BuildMember uses its own converter instead of
 * the shared one.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.MetaData;
using MD = DevExpress.ZenmeRix.MetaData;

namespace DevExpress.SolriNex.StructuralParser {
    public static class MetaDataHelper
    {
        /// <summary>
        /// Static and shared by all callers; the Converter property creates it on first use.
        /// </summary>
        static LanguageElementMetaDataConverter _Converter;
        #region BuildMember
        /// <summary>
        /// Uses a new LiteMetaDataConverter on each call instead of the shared converter, so it
        /// neither reads nor clears the shared cache.
        /// </summary>
        public static IMemberElement BuildMember(IMemberInfo memberInfo)
        {
            LiteMetaDataConverter converter = new LiteMetaDataConverter();
            return converter.BuildMember(memberInfo);
        }
        #endregion

        /// <summary>
        /// Copies every pair from the converter cache into cache. The finally block clears the
        /// converter cache even if copying throws, for example when cache already holds one of the
        /// keys, since Dictionary.Add throws on a duplicate key. A null cache skips the copy but
        /// still clears.
        /// </summary>
        private static void AddConverterCache(Dictionary<LanguageElement, IMetaDataInfo> cache)
        {
            try
            {
                if (cache == null) return;
                Dictionary<LanguageElement, IMetaDataInfo> converterCache = Converter.Cache;
                if (converterCache == null) return;
                foreach (KeyValuePair<LanguageElement, IMetaDataInfo> pair in converterCache)
                    cache.Add(pair.Key, pair.Value);
            }
            finally
            {
                Converter.ClearCache();
            }
        }

        /// <summary>
        /// Clearing first means the pairs copied into cache come only from building this member.
        /// </summary>
        private static IMemberElement GetMember(MD.IMemberInfo memberInfo, Dictionary<LanguageElement, IMetaDataInfo> cache)
        {
            Converter.ClearCache();
            IMemberElement memberElement = Converter.BuildMember(memberInfo);
            AddConverterCache(cache);
            return memberElement;
        }

        /// <summary>
        /// A built result that is not an Attribute yields null and adds nothing to cache; otherwise
        /// the attribute is wrapped in a new section that holds only it.
        /// </summary>
        private static AttributeSection GetAttribute(MD.ICustomAttributeInfo attribute, Dictionary<LanguageElement, IMetaDataInfo> cache)
        {
            Converter.ClearCache();
            Attribute attributeElement = Converter.BuildAttribute(attribute) as Attribute;
            if (attributeElement == null)
                return null;

            AddConverterCache(cache);
            AttributeSection result = new AttributeSection();
            result.AddAttribute(attributeElement);
            return result;
        }

        static LanguageElementMetaDataConverter Converter
        {
            get
            {
                if (_Converter == null)
                    _Converter = new LanguageElementMetaDataConverter();
                return _Converter;
            }
        }
        /// <summary>
        /// Passes straight to the shared converter without touching its cache.
        /// </summary>
        public static MD.ITypeInfo[] GetGenericArguments(MD.ITypeInfo typeInfo)
        {
            return Converter.GetGenericArguments(typeInfo);
        }
        /// <summary>
        /// Passes a throwaway dictionary, so the element-to-metadata pairs collected during the
        /// build are discarded.
        /// </summary>
        public static LanguageElement GetTypeDeclaration(MD.ITypeInfo typeInfo)
        {
            return GetTypeDeclaration(typeInfo, new Dictionary<LanguageElement, MD.IMetaDataInfo>());
        }
        public static LanguageElement GetTypeDeclaration(MD.ITypeInfo typeInfo, Dictionary<LanguageElement, MD.IMetaDataInfo> cache)
        {
            Converter.ClearCache();
            LanguageElement result = Converter.BuildType(typeInfo) as LanguageElement;
            AddConverterCache(cache);
            return result;
        }
        /// <summary>
        /// The as cast returns null when the built member is not a Method; GetField, GetProperty
        /// and GetEvent behave the same way for their own types.
        /// </summary>
        public static Method GetMethod(MD.IMethodInfo methodInfo)
        {
            return GetMember(methodInfo, new Dictionary<LanguageElement, MD.IMetaDataInfo>()) as Method;
        }
        public static Variable GetField(MD.IFieldInfo fieldInfo)
        {
            return GetMember(fieldInfo, new Dictionary<LanguageElement, MD.IMetaDataInfo>()) as Variable;
        }
        public static Property GetProperty(MD.IPropertyInfo propertyInfo)
        {
            return GetMember(propertyInfo, new Dictionary<LanguageElement, MD.IMetaDataInfo>()) as Property;
        }
        public static Event GetEvent(MD.IEventInfo eventInfo)
        {
            return GetMember(eventInfo, new Dictionary<LanguageElement, MD.IMetaDataInfo>()) as Event;
        }
        /// <summary>
        /// Follows the same clear, build, copy sequence as GetTypeDeclaration, but builds a
        /// reference to the type rather than its declaration.
        /// </summary>
        public static TypeReferenceExpression GetTypeReference(ITypeInfo typeInfo, Dictionary<LanguageElement, IMetaDataInfo> cache)
        {
            Converter.ClearCache();
            TypeReferenceExpression result = Converter.NewTypeReference(typeInfo) as TypeReferenceExpression;
            AddConverterCache(cache);
            return result;
        }
        public static TypeReferenceExpression GetTypeReference(ITypeInfo typeInfo)
        {
            return GetTypeReference(typeInfo, new Dictionary<LanguageElement, IMetaDataInfo>());
        }
        public static LanguageElement GetLanguageElement(IMetaDataInfo info)
        {
            return GetLanguageElement(info, new Dictionary<LanguageElement, IMetaDataInfo>());
        }
        /// <summary>
        /// Checks for a member first, then a type, then a custom attribute, so an info that
        /// implements both the member and type interfaces is treated as a member. A null info, or
        /// one that matches none of the three, yields null.
        /// </summary>
        public static LanguageElement GetLanguageElement(IMetaDataInfo info, Dictionary<LanguageElement, IMetaDataInfo> cache)
        {
            if (info == null)
                return null;

            IMemberInfo memberInfo = info as IMemberInfo;
            if (memberInfo != null)
                return GetMember(memberInfo, cache) as LanguageElement;

            ITypeInfo typeInfo = info as ITypeInfo;
            if (typeInfo != null)
                return GetTypeDeclaration(typeInfo, cache);
                        
            ICustomAttributeInfo customAttributeInfo = info as ICustomAttributeInfo;
            if (customAttributeInfo != null)
                return GetAttribute(customAttributeInfo, cache);

            return null;
        }
    }
}
