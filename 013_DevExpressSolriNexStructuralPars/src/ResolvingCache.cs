/*
 * Memo tables shared by resolver threads. They map elements to their types, resolved elements,
 * module lists, per-name module members, method groups and type references, map full names to
 * metadata elements, and hold sibling helpers per parent member. Lambda activations and lambda
 * return types are keyed by source file plus name range. Each operation locks the table it
 * touches. Most adds ignore a null key and overwrite an existing entry, while gets return null and
 * Contains returns false for a missing key. AddModuleMembers and AddLambdaReturnType keep the
 * first value, and AddActivatedLambda appends. Clear swaps every table for a new empty one.
 */
using System;
using System.Collections;
using System.Collections.Generic;

using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Collections;

namespace DevExpress.SolriNex.StructuralParser
{
    class ResolvingCache : IResolvingCache
    {
        private Hashtable _ElementType;
        /// <summary>
        /// Resolutions made without method-group resolution; GetResolvedElementCache picks this
        /// table or the next one.
        /// </summary>
        private Hashtable _SourceType;
        private Hashtable _SourceTypeWithMethodGroups;
        private Hashtable _Modules;
        /// <summary>
        /// Each element maps to a HybridObjectStorage keyed by member name, whose values are
        /// IElementCollection.
        /// </summary>
        private Hashtable _ModuleMembers;
        private Hashtable _MethodGroups;
        private Hashtable _MetaData;
        private Hashtable _TypeRef;
        /// <summary>
        /// Keyed by the parent member from SiblingHelper.GetParentMember, or by the element itself
        /// when it has no parent, so all children of one member share a helper.
        /// </summary>
        private Hashtable _SiblingHelpers;

        /// <summary>
        /// A list because one lambda location can be activated for several parameter-type lists.
        /// </summary>
        private IDictionary<FileSourceRange, List<LambdaExpressionInfo>> _LambdaActivationCache;
        private IDictionary<FileSourceRange, IElement> _LambdaReturnTypeCache;

        public ResolvingCache()
        {
            _ElementType = DictionaryFactory.CreateAdaptiveHash();
            _SourceType = DictionaryFactory.CreateAdaptiveHash();
            _SourceTypeWithMethodGroups = DictionaryFactory.CreateAdaptiveHash();
            _Modules = DictionaryFactory.CreateAdaptiveHash();
            _ModuleMembers = DictionaryFactory.CreateAdaptiveHash();
            _MethodGroups = DictionaryFactory.CreateAdaptiveHash();
            _MetaData = DictionaryFactory.CreateAdaptiveHash();
            _TypeRef = DictionaryFactory.CreateAdaptiveHash();
            _SiblingHelpers = DictionaryFactory.CreateAdaptiveHash();
            _LambdaActivationCache = DictionaryFactory.CreateAdaptive<FileSourceRange, List<LambdaExpressionInfo>>();
            _LambdaReturnTypeCache = DictionaryFactory.CreateAdaptive<FileSourceRange, IElement>();
        }

        /// <summary>
        /// false selects _SourceType and true selects _SourceTypeWithMethodGroups; the overloads
        /// without the flag pass true.
        /// </summary>
        private Hashtable GetResolvedElementCache(bool resolveMethodGroup)
        {
            if (!resolveMethodGroup)
            {
                return _SourceType;
            }
            return _SourceTypeWithMethodGroups;
        }

        /// <summary>
        /// A null type is stored as a value, so GetElementType then returns null just as it does
        /// for a missing key; use ContainsElementType to tell the two cases apart.
        /// </summary>
        public void AddElementType(IElement element, IElement type)
        {
            if (element == null)
            {
                return;
            }
            lock (_ElementType)
            {
                // Hashtable.Add throws on an existing key, so a repeat add goes through the
                // indexer and the last write wins.
                if (_ElementType.Contains(element))
                {
                    _ElementType[element] = type;
                }
                else
                {
                    _ElementType.Add(element, type);
                }
            }
        }

        /// <summary>
        /// Returns null for a missing key, for a stored null, or for a value that is not an
        /// IElement.
        /// </summary>
        public IElement GetElementType(IElement element)
        {
            if (element == null)
            {
                return null;
            }
            IElement result;
            lock (_ElementType)
            {
                result = _ElementType[element] as IElement;
            }
            return result;
        }

        public bool ContainsElementType(IElement element)
        {
            if (element == null)
            {
                return false;
            }
            bool result;
            lock (_ElementType)
            {
                result = (_ElementType != null) && _ElementType.Contains(element);
            }
            return result;
        }

        public void AddResolvedElement(IElement element, IElement type)
        {
            AddResolvedElement(element, type, true);
        }

        /// <summary>
        /// Follows the same overwrite rule as AddElementType, applied to whichever table the flag
        /// selects.
        /// </summary>
        public void AddResolvedElement(IElement element, IElement type, bool resolveMethodGroup)
        {
            if (element == null)
            {
                return;
            }
            Hashtable cache = GetResolvedElementCache(resolveMethodGroup);
            lock (cache)
            {
                if (cache.Contains(element))
                {
                    cache[element] = type;
                }
                else
                {
                    cache.Add(element, type);
                }
            }
        }

        public IElement GetResolvedElement(IElement element)
        {
            return GetResolvedElement(element, true);
        }

        /// <summary>
        /// Looks in the table selected by the flag, so a value stored with true is not seen by a
        /// lookup with false.
        /// </summary>
        public IElement GetResolvedElement(IElement element, bool resolveMethodGroup)
        {
            if (element == null)
            {
                return null;
            }
            Hashtable cache = GetResolvedElementCache(resolveMethodGroup);
            IElement result;
            lock (cache)
            {
                result = (cache == null) ? null : (cache[element] as IElement);
            }
            return result;
        }

        public bool ContainsResolvedElement(IElement element)
        {
            return ContainsResolvedElement(element, true);
        }

        public bool ContainsResolvedElement(IElement element, bool resolveMethodGroup)
        {
            if (element == null)
            {
                return false;
            }
            Hashtable cache = GetResolvedElementCache(resolveMethodGroup);
            bool result;
            lock (cache)
            {
                result = (cache != null) && cache.Contains(element);
            }
            return result;
        }

        /// <summary>
        /// A repeat add for the same element replaces the earlier module collection.
        /// </summary>
        public void AddElementModules(IElement element, IElementCollection modules)
        {
            if (element == null)
            {
                return;
            }
            lock (_Modules)
            {
                if (_Modules.Contains(element))
                {
                    _Modules[element] = modules;
                }
                else
                {
                    _Modules.Add(element, modules);
                }
            }
        }

        public IElementCollection GetElementModules(IElement element)
        {
            if (element == null)
            {
                return null;
            }
            IElementCollection result;
            lock (_Modules)
            {
                result = _Modules[element] as IElementCollection;
            }
            return result;
        }

        public bool ContainsElementModules(IElement element)
        {
            if (element == null)
            {
                return false;
            }
            if (_Modules == null)
            {
                return false;
            }
            bool result;
            lock (_Modules)
            {
                result = _Modules.Contains(element);
            }
            return result;
        }

        /// <summary>
        /// The table for an element is created on first use. The name check passes true, the value
        /// GetModuleMembers passes for a case-insensitive lookup, so after "Foo" is stored, a later
        /// add for "FOO" is dropped and the first collection stays.
        /// </summary>
        public void AddModuleMembers(IElement element, string name, IElementCollection elements)
        {
            HybridObjectStorage table;
            lock (_ModuleMembers)
            {
                table = _ModuleMembers[element] as HybridObjectStorage;
                if (table == null)
                {
                    table = new HybridObjectStorage();
                    _ModuleMembers.Add(element, table);
                }
                if (table.Contains(name, true))
                {
                    return;
                }
                table.Add(name, elements);
            }
        }

        /// <summary>
        /// caseSensitive is inverted before it reaches the storage. The result is null when the
        /// element has no table or the name is absent.
        /// </summary>
        public IElementCollection GetModuleMembers(IElement element, string name, bool caseSensitive)
        {
            HybridObjectStorage hybrid;
            IElementCollection result;
            lock (_ModuleMembers)
            {
                hybrid = _ModuleMembers[element] as HybridObjectStorage;
                result = (hybrid == null) ? null : (hybrid.Get(name, !caseSensitive) as IElementCollection);
            }
            return result;
        }

        public bool ContainsModuleMembers(IElement element, string name, bool caseSensitive)
        {
            HybridObjectStorage hybrid;
            bool result;
            lock (_ModuleMembers)
            {
                hybrid = _ModuleMembers[element] as HybridObjectStorage;
                result = (hybrid != null) && hybrid.Contains(name, !caseSensitive);
            }
            return result;
        }

        /// <summary>
        /// Same overwrite rule as the other element-keyed tables.
        /// </summary>
        public void AddResolvedMethodGroup(IElement element, IElement type)
        {
            if (element == null)
            {
                return;
            }
            lock (_MethodGroups)
            {
                if (_MethodGroups.Contains(element))
                {
                    _MethodGroups[element] = type;
                }
                else
                {
                    _MethodGroups.Add(element, type);
                }
            }
        }

        public IElement GetResolvedMethodGroup(IElement element)
        {
            if (element == null)
            {
                return null;
            }
            IElement result;
            lock (_MethodGroups)
            {
                result = _MethodGroups[element] as IElement;
            }
            return result;
        }

        public bool ContainsResolvedMethodGroup(IElement element)
        {
            if (element == null)
            {
                return false;
            }
            bool result;
            lock (_MethodGroups)
            {
                result = (_MethodGroups != null) && _MethodGroups.Contains(element);
            }
            return result;
        }

        /// <summary>
        /// Keyed by full-name string; a null or empty name is ignored, and a repeat add replaces
        /// the element.
        /// </summary>
        public void AddMetaDataElement(string fullName, IElement element)
        {
            if (string.IsNullOrEmpty(fullName))
            {
                return;
            }
            lock (_MetaData)
            {
                if (_MetaData.Contains(fullName))
                {
                    _MetaData[fullName] = element;
                }
                else
                {
                    _MetaData.Add(fullName, element);
                }
            }
        }

        public IElement GetMetaDataElement(string fullName)
        {
            if (string.IsNullOrEmpty(fullName))
            {
                return null;
            }
            IElement result;
            lock (_MetaData)
            {
                result = _MetaData[fullName] as IElement;
            }
            return result;
        }

        public bool ContainsMetaDataElement(string fullName)
        {
            if (string.IsNullOrEmpty(fullName))
            {
                return false;
            }
            bool result;
            lock (_MetaData)
            {
                result = _MetaData.Contains(fullName);
            }
            return result;
        }

        /// <summary>
        /// Maps a type element to a reference expression for it; the last write for a type wins.
        /// </summary>
        public void AddTypeRef(IElement type, ITypeReferenceExpression reference)
        {
            if (type == null)
            {
                return;
            }
            lock (_TypeRef)
            {
                if (_TypeRef.Contains(type))
                {
                    _TypeRef[type] = reference;
                }
                else
                {
                    _TypeRef.Add(type, reference);
                }
            }
        }

        public ITypeReferenceExpression GetTypeRef(IElement type)
        {
            if (type == null)
            {
                return null;
            }
            ITypeReferenceExpression result;
            lock (_TypeRef)
            {
                result = _TypeRef[type] as ITypeReferenceExpression;
            }
            return result;
        }

        public bool ContainsTypeRef(IElement type)
        {
            if (type == null)
            {
                return false;
            }
            bool result;
            lock (_TypeRef)
            {
                result = _TypeRef.ContainsKey(type);
            }
            return result;
        }

        /// <summary>
        /// Trace: a cached element returns its helper at once. Otherwise its parent member is
        /// looked up; with no parent the element becomes its own key. If the parent already has a
        /// helper, that helper is returned. If not, a new helper is created for the parent and
        /// stored under it. Everything runs under one lock, so two threads cannot create separate
        /// helpers for the same parent.
        /// </summary>
        public SiblingHelper GetSiblingHelper(IElement element)
        {
            if (element == null)
            {
                return null;
            }
            lock (_SiblingHelpers)
            {
                if (_SiblingHelpers.Contains(element))
                    return (SiblingHelper)_SiblingHelpers[element];
                IElement parent = SiblingHelper.GetParentMember(element);
                if (parent == null)
                    parent = element;
                else if (_SiblingHelpers.Contains(parent))
                    return (SiblingHelper)_SiblingHelpers[parent];
                SiblingHelper newHelper = new SiblingHelper(parent);
                _SiblingHelpers.Add(parent, newHelper);
                return newHelper;
            }
        }

        /// <summary>
        /// Empties the whole helper table, not just the entry for element; the argument only gates
        /// the call on null.
        /// </summary>
        public void ClearSiblingHelperCache(IElement element)
        {
            if (element == null || _SiblingHelpers == null)
                return;
            lock (_SiblingHelpers)
            {
                _SiblingHelpers.Clear();
            }
        }

        /// <summary>
        /// Linear scan in list order: null entries are skipped and the first entry whose parameters
        /// match wins. It is called while the activation-table lock is held.
        /// </summary>
        private LambdaExpressionInfo GetActivatedLambdaFromCache(List<LambdaExpressionInfo> activationList, ISourceTreeResolver resolver,
                                                                 IAnonymousMethodExpression sourceLambda, ITypeReferenceExpressionCollection parameterTypes)
        {
            if (activationList == null || sourceLambda == null)
            {
                return null;
            }
            for (int index = 0; index < activationList.Count; index++)
            {
                LambdaExpressionInfo item = activationList[index];
                if (item == null)
                {
                    continue;
                }
                if (item.IsEqualParameters(resolver, sourceLambda, parameterTypes))
                {
                    return item;
                }
            }
            return null;
        }

        /// <summary>
        /// The new info is always returned, but it is cached only when the lambda has a non-empty
        /// name range. There is no duplicate check, so adding the same parameters twice appends a
        /// second entry, and lookups return the earlier one.
        /// </summary>
        public LambdaExpressionInfo AddActivatedLambda(IAnonymousMethodExpression sourceLambda, IAnonymousMethodExpression activatedLambda,
                                                       ITypeReferenceExpressionCollection activationParameters)
        {
            if (sourceLambda == null)
            {
                return null;
            }
            lock (_LambdaActivationCache)
            {
                LambdaExpressionInfo newInfo = new LambdaExpressionInfo(sourceLambda, activatedLambda, activationParameters);
                if (!sourceLambda.FirstNameRange.IsEmpty)
                {
                    // FirstFile is cast with as, so a file that is not a SourceFile gives a key
                    // with a null file.
                    FileSourceRange key = new FileSourceRange((sourceLambda.FirstFile as SourceFile), sourceLambda.FirstNameRange);
                    List<LambdaExpressionInfo> cachedInfo;
                    if (!_LambdaActivationCache.TryGetValue(key, out cachedInfo))
                    {
                        cachedInfo = new List<LambdaExpressionInfo>();
                        _LambdaActivationCache.Add(key, cachedInfo);
                    }
                    cachedInfo.Add(newInfo);
                }
                return newInfo;
            }
        }

        public LambdaExpressionInfo GetActivatedLambda(ISourceTreeResolver resolver, IAnonymousMethodExpression sourceLambda, ITypeReferenceExpressionCollection parameterTypes)
        {
            if (sourceLambda == null)
            {
                return null;
            }
            lock (_LambdaActivationCache)
            {
                // The key is built without the empty-range check, so a lambda with an empty range
                // finds nothing; such lambdas were never stored.
                FileSourceRange key = new FileSourceRange((sourceLambda.FirstFile as SourceFile), sourceLambda.FirstNameRange);
                List<LambdaExpressionInfo> cachedInfo;
                if (!_LambdaActivationCache.TryGetValue(key, out cachedInfo))
                {
                    return null;
                }
                if (cachedInfo == null || cachedInfo.Count == 0)
                {
                    return null;
                }
                return GetActivatedLambdaFromCache(cachedInfo, resolver, sourceLambda, parameterTypes);
            }
        }

        /// <summary>
        /// Requires a named file and a non-empty name range to build the key; otherwise it returns
        /// null, as it does for a missing entry.
        /// </summary>
        public IElement GetLambdaReturnType(IElement expression)
        {
            if (expression == null || expression.FirstFile == null)
            {
                return null;
            }
            string fileName = expression.FirstFile.Name;
            SourceRange range = (SourceRange)expression.FirstNameRange;
            if (string.IsNullOrEmpty(fileName) || range.IsEmpty)
            {
                return null;
            }
            FileSourceRange lambdaKey = new FileSourceRange(expression.FirstFile as SourceFile, range);

            IElement type = null;
            // Like the other lookups this table is guarded by locking the table itself.
            lock (_LambdaReturnTypeCache)
            {
                if (!_LambdaReturnTypeCache.TryGetValue(lambdaKey, out type))
                {
                    return null;
                }
            }
            return type;
        }

        /// <summary>
        /// Unlike most adds here, the first return type stored for a location is kept and later
        /// values are ignored.
        /// </summary>
        public void AddLambdaReturnType(IElement expression, IElement returnType)
        {
            if (expression == null || expression.FirstFile == null)
            {
                return;
            }
            string fileName = expression.FirstFile.Name;
            SourceRange range = (SourceRange)expression.FirstNameRange;
            if (string.IsNullOrEmpty(fileName) || range.IsEmpty)
            {
                return;
            }
            FileSourceRange lambdaKey = new FileSourceRange(expression.FirstFile as SourceFile, range);
            lock (_LambdaReturnTypeCache)
            {
                if (!_LambdaReturnTypeCache.ContainsKey(lambdaKey))
                {
                    _LambdaReturnTypeCache.Add(lambdaKey, returnType);
                }
            }
        }

        /// <summary>
        /// All cached data, including sibling helpers and lambda entries, is discarded by replacing
        /// each table with a new instance rather than emptying the old one.
        /// </summary>
        public void Clear()
        {
            lock (this)
            {
                _ElementType = DictionaryFactory.CreateAdaptiveHash();
                _SourceType = DictionaryFactory.CreateAdaptiveHash();
                _SourceTypeWithMethodGroups = DictionaryFactory.CreateAdaptiveHash();
                _Modules = DictionaryFactory.CreateAdaptiveHash();
                _ModuleMembers = DictionaryFactory.CreateAdaptiveHash();
                _MethodGroups = DictionaryFactory.CreateAdaptiveHash();
                _MetaData = DictionaryFactory.CreateAdaptiveHash();
                _TypeRef = DictionaryFactory.CreateAdaptiveHash();
                _SiblingHelpers = DictionaryFactory.CreateAdaptiveHash();
                _LambdaActivationCache = DictionaryFactory.CreateAdaptive<FileSourceRange, List<LambdaExpressionInfo>>();
                _LambdaReturnTypeCache = DictionaryFactory.CreateAdaptive<FileSourceRange, IElement>();
            }
        }
    }
}
