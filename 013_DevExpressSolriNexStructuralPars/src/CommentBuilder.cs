using System;

namespace DevExpress.SolriNex.StructuralParser
{
  /// <summary>
  /// Builds comments based on selected language
  /// </summary>
  public class CommentBuilder
  {
    public string Language { get; private set; }
    public CommentBuilder(string language)
    {
      Language = language;
    }

    /// <summary>
    /// Get the comment from External source and return back
    /// </summary>
    public string GetComment(string label)
    {
      // With no value the label alone becomes the lookup key.
      string value = String.Empty;
      return GetComment(label, value);
    }

    /// <summary>
    /// Gets the comment from External source and append the value to the comment along with the given label
    /// </summary>
    public string GetComment(string label, string value)
    {
      // Label and value are joined straight together with no separator, e.g. "Returns" + "X"
      // becomes "ReturnsX", and the joined text is looked up for the current language.
      return ParserServices.LanguageService.GetComment(label + value, Language);
    }
  }
}
