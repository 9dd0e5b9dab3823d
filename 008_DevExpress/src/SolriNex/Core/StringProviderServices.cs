/*
 * Finds string providers registered under the "String" category and expands text that contains
 * provider calls. A call is written as TextCommandBegin, then '?', then the provider name with
 * optional parenthesised arguments, then TextCommandEnd. Format builds such text. Expand replaces
 * each call with the provider's StringValue, expanding the arguments first.
 */
using System;
using System.Text;

using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
  public sealed class StringProviderServices : Service
  {
    /// <summary>
    /// The two-character prefix that marks a provider call inside text.
    /// </summary>
    public readonly string StringProviderBegin = SolriNex.Constants.TextCommandBegin.ToString() + '?';

    internal StringProviderServices()
      : base()
    { }

    #region Init
    protected internal override string Name
    {
      get { return "Strings"; }
    }
    #endregion

    #region Private Methods
    private string FormatStringProvider(string contents)
    {
      return string.Format("{0}{1}{2}{3}", SolriNex.Constants.TextCommandBegin, '?', contents, SolriNex.Constants.TextCommandEnd);
    }
    /// <summary>
    /// Joins the arguments with ", ", so "a" and "b" give "a, b". Commas or parentheses inside an
    /// argument are not escaped.
    /// </summary>
    private string ToParamList(params string[] param)
    {
      StringBuilder sb = new StringBuilder("");
      string delim = "";
      for (int i = 0; i < param.Length; i++)
      {
        sb.AppendFormat("{0}{1}", delim, param[i]);
        delim = ", ";
      }
      return sb.ToString();
    }
    #endregion


    #region Public Methods
    public StringProviderBase[] Providers
    {
      get
      {
        PlugInExtension[] extensions = SolriNex.PlugInExtensions["String"];

        StringProviderBase[] providers = new StringProviderBase[extensions.Length];
        extensions.CopyTo(providers, 0);
        return providers;
      }
    }

    public StringProviderBase[] ProvidersByLanguage(string languageID)
    {
      PlugInExtension[] extensions = SolriNex.PlugInExtensions["String", languageID];

      StringProviderBase[] providers = new StringProviderBase[extensions.Length];
      extensions.CopyTo(providers, 0);
      return providers;
    }

    /// <summary>
    /// Returns the first provider with this exact name, or null when none is found.
    /// </summary>
    internal StringProviderBase GetProvider(string aStringProviderName)
    {
      PlugInExtension[] extensions = SolriNex.PlugInExtensions.Find("String", aStringProviderName);
      if (extensions.Length > 0)
      {
        return (StringProviderBase)extensions[0];
      }
      return null;
    }
    /// <summary>
    /// Parameters are assigned on the shared provider instance before StringValue is read. An
    /// unknown name throws a plain Exception.
    /// </summary>
    public string Get(string aStringProviderName, string aParameters)
    {
      StringProviderBase provider = GetProvider(aStringProviderName);
      if (provider == null)
        throw new Exception(string.Format("StringProvider {0} not found", aStringProviderName));

      provider.Parameters.AssignValues(aParameters);
      string result = provider.StringValue;
      return result;
    }
    /// <summary>
    /// Returns the index of the TextCommandEnd that closes the call starting at beginIndex,
    /// counting nested begin markers, or -1 if the call is never closed. With B and E as the
    /// markers, in "B?A(B?C E)E" the inner B raises the count, its E lowers it, and the final E is
    /// returned.
    /// </summary>
    private int GetProviderEndAfter(string expansion, int beginIndex)
    {
      int nestCount = 0;
      for (int i = beginIndex + 1; i < expansion.Length; i++)
      {
        if (expansion[i] == SolriNex.Constants.TextCommandBegin)
          nestCount++;
        else if (expansion[i] == SolriNex.Constants.TextCommandEnd)
        {
          if (nestCount == 0)
            return i;
          else
            nestCount--;
        }
      }
      return -1;
    }
    /// <summary>
    /// Works left to right, searching the remaining text from its start each time. Text before a
    /// call is copied, arguments are expanded recursively, and the call is replaced by
    /// Strings.Get's result. An unclosed call causes the rest of the text to be copied verbatim,
    /// which ends the loop.
    /// </summary>
    public string Expand(string expansion)
    {
      if ((expansion == null) || (expansion.IndexOf(StringProviderBegin) < 0))
        return expansion;

      StringBuilder builder = new StringBuilder();
      int index;
      while ((index = expansion.IndexOf(StringProviderBegin)) > -1)
      {
        int nextSemi = GetProviderEndAfter(expansion, index);
        if (nextSemi > -1)
        {
          builder.Append(expansion.Substring(0, index));
          // Skipping two characters drops the begin marker and '?'; the length excludes the
          // closing marker.
          string providerName = expansion.Substring(index + 2, nextSemi - index - 2);
          expansion = expansion.Substring(nextSemi + 1);
          int leftParenPos = providerName.IndexOf("(");
          string param = "";
          // Arguments are taken from the first '(' only when the name ends with ')', so
          // "Date(yyyy)" gives provider "Date" and argument "yyyy".
          if ((leftParenPos > -1) && providerName.EndsWith(")"))
          {
            param = providerName.Substring(leftParenPos + 1);
            param = param.Substring(0, param.Length - 1);
            if (param.Length > 0)
              param = Expand(param);
            providerName = providerName.Substring(0, leftParenPos);
          }
          string replacement = SolriNex.Strings.Get(providerName, param);
          // When a call yields an empty string and has a line break directly before and after it,
          // one break is removed from each side. For example, "a\r\nCALL\r\nb" becomes "ab".
          if ((replacement == "") && (expansion.Length > 0) && (builder.Length > 0) &&
            SolriNex.StrUtil.CharIn(builder[builder.Length - 1], "\r\n") &&
            SolriNex.StrUtil.CharIn(expansion[0], "\r\n"))
          {
            if (builder.ToString().EndsWith("\r\n"))
              builder.Remove(builder.Length - 2, 2);
            else
              builder.Remove(builder.Length - 1, 1);
            if (expansion.StartsWith("\r\n"))
              expansion = expansion.Remove(0, 2);
            else
              expansion = expansion.Remove(0, 1);
          }
          else
            builder.Append(replacement);
        }
        else
        {
          builder.Append(expansion);
          expansion = "";
        }
      }
      if (expansion != "")
        builder.Append(expansion);
      return builder.ToString();
    }

    public string Format(string name)
    {
      if (name == null)
        throw new System.ArgumentNullException("name");
      return FormatStringProvider(name);
    }
    /// <summary>
    /// With no arguments the parentheses are left out. Format("Date", "yyyy") gives the begin
    /// marker, "?Date(yyyy)", and the end marker.
    /// </summary>
    public string Format(string name, params string[] args)
    {
      if (name == null)
        throw new System.ArgumentNullException("name");
      if (args == null)
        throw new System.ArgumentNullException("args");
      string methodCall = name;
      if (args.Length > 0)
        methodCall += string.Format("({0})", ToParamList(args));
      return FormatStringProvider(methodCall);
    }
    public string Format(StringProviderBase provider)
    {
      if (provider == null)
        throw new System.ArgumentNullException("provider");
      return Format(provider.ProviderName);
    }
    public string Format(StringProviderBase provider, params string[] args)
    {
      if (provider == null)
        throw new System.ArgumentNullException("provider");
      return Format(provider.ProviderName, args);
    }
    #endregion
  }
}
