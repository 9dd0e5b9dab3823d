/*
 * Stores a fixed-length vector of doubles, one per key given at construction and all starting at
 * zero, and leaves the mapping from key to index to subclasses.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;


public abstract class BaseDuplicateCodeVectorData : IDuplicateCodeVectorData
{
    private object[] _Keys;
    private double[] _Data;

    public abstract int GetComponentIndex(object componentKey);
    public BaseDuplicateCodeVectorData(object[] keys)
    {
        _Keys = keys;
        _Data = new double[keys.Length];
    }
    public object GetComponentKey(int index)
    {
        return _Keys[index];
    }
    /// <summary>
    /// Unknown keys (negative index) are ignored on set and read as 0 on get. The index-based
    /// methods rely on array bounds and throw for an out-of-range index.
    /// </summary>
    public void SetValueByKey(object componentKey, double value)
    {
        int index = GetComponentIndex(componentKey);
        if (index < 0)
            return;
        SetValue(index, value);
    }
    public void SetValue(int index, double value)
    {
        _Data[index] = value;
    }
    public double GetValueByKey(object componentKey) 
    {
        int index = GetComponentIndex(componentKey);
        if (index < 0)
            return 0;
        return GetValue(index);
    }
    public double GetValue(int index)
    {
        return _Data[index];
    }
    /// <summary>
    /// Equals the number of keys passed to the constructor.
    /// </summary>
    public int ComponentCount
    {
        get { return _Data.Length; }
    }
}
