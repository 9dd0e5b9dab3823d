/*
 * Defines a duplicate-code vector with one component for each LanguageElementType value, using
 * static key arrays built once and shared by every instance.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;

using System;

public class AllLanguageElementDuplicateCodeVectorData : BaseDuplicateCodeVectorData
{
    private static readonly object[] _Types;
    private static readonly System.Collections.Generic.Dictionary<object, int> _TypeIndexMap;
    static AllLanguageElementDuplicateCodeVectorData()
    {
        _TypeIndexMap = new System.Collections.Generic.Dictionary<object,int>();
        var types = new System.Collections.Generic.List<object>();
        // GetNames is ordered by underlying value, so component indices follow that order. Each
        // name must map to a distinct value, or Dictionary.Add throws on the repeated key.
        var names = System.Enum.GetNames(typeof(LanguageElementType));
        int index = 0;
        object enumItem;
        foreach (var name in names)
        {
            enumItem = System.Enum.Parse(typeof(LanguageElementType), name);
            types.Add(enumItem);
            _TypeIndexMap.Add(enumItem, index);
            index++;
        }
        _Types = types.ToArray();
    }
    public AllLanguageElementDuplicateCodeVectorData()
        :base(_Types)
    {
    }
    /// <summary>
    /// Keys are boxed enum values. Any key that is not a named LanguageElementType value gives -1,
    /// which the base class treats as absent.
    /// </summary>
    public override int GetComponentIndex(object componentKey)
    {
        int result;
        if (_TypeIndexMap.TryGetValue(componentKey, out result))
            return result;
        return -1;
    }    
}
