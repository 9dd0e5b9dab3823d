/*
 * Base for plug-in providers that produce a string from named parameters. Subclasses implement
 * StringValue, and callers fill Parameters first, as StringProviderServices.Get does from argument
 * text. GetStringArgs hands out one reused event-args object, refreshed from the current
 * parameters on each call, so earlier holders see the new values. Display and filter text both
 * show the provider name.
 */
using System.ComponentModel;

namespace DevExpress.SolriNex.Core
{
  public abstract class StringProviderBase : ProviderBase, IFilterable, IFilterableDescription
  {
    private ParameterCollection parameters;
    private GetStringEventArgs getStringArgs;

    public StringProviderBase()
      : base()
    {
      parameters = new ParameterCollection();
    }

    protected GetStringEventArgs GetStringArgs()
    {
      if (getStringArgs == null)
        getStringArgs = new GetStringEventArgs();
      getStringArgs.SetValues(parameters);
      return getStringArgs;
    }

    [Browsable(false)]
    public abstract string StringValue { get; }
    [Description("Parameters for this string provider.")]
    [Category("SolriNex")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public ParameterCollection Parameters
    {
      get { return parameters; }
    }

    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public string DisplayText
    {
      get { return ProviderName; }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public string FilterText
    {
      get { return ProviderName; }
    }
  }
}
