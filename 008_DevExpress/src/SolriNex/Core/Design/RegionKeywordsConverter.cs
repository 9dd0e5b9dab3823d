/*
 * Lets a property grid show a RegionKeywords value as one string and parse it back. Text is split
 * at the first "..." into Start and End. Converting back joins the two parts with "..." only when
 * both are non-empty; otherwise it yields an empty string.
 */
using System;
using System.ComponentModel;
using System.Drawing.Design;
using System.Globalization;
using Microsoft.Win32;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core.Design
{        
  public class RegionKeywordsConverter : ExpandableObjectConverter
  {
    public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType)
    {
      if (sourceType == typeof(string))
        return true;
      return base.CanConvertFrom (context, sourceType);
    }
    public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
    {
      if (value is string)
      {
        string inputString = (string)value;
        // Example: "#region ... #endregion" splits into Start "#region " and End " #endregion",
        // which the RegionKeywords setters then trim. Text with no "..." falls through to the base
        // converter.
        int index = inputString.IndexOf("...");
        if (index != -1)
          return new RegionKeywords { Start = inputString.Substring(0, index), End = inputString.Substring(index + 3) };
      }
      return base.ConvertFrom (context, culture, value);
    }
    public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
    {
      if (destinationType == typeof(string) && value is RegionKeywords)
      {
        RegionKeywords regionKeywords = (RegionKeywords)value;
        // A one-sided pair becomes an empty string, so "#region..." does not survive a round trip.
        if (regionKeywords.Start != string.Empty && regionKeywords.End != string.Empty)
          return regionKeywords.Start + "..." + regionKeywords.End;
        return string.Empty;
      }
      return base.ConvertTo (context, culture, value, destinationType);
    }
  }
}
