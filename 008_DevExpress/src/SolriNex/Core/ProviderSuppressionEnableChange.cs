/*
 * A provider edit that turns a provider on or off as a whole; the suppression filters read Enabled
 * to place it in the enabled or disabled group.
 */
namespace DevExpress.SolriNex.Core
{
  public class ProviderSuppressionEnableChange : ProviderSuppressionChange
  {
    public ProviderSuppressionEnableChange(string providerName) : base(providerName)
    {
    }

    public override ProviderSuppressionChangeType ChangeType
    {
      get { return ProviderSuppressionChangeType.EnableChanged; }
    }

    public bool Enabled { get; set; }
  }
}
