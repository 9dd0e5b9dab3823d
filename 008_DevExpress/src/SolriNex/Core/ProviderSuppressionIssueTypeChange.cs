/*
 * A provider edit recording a new issue type and metric type; GetTypeChangedProviders filters on
 * its fixed CodeIssueTypeChanged ChangeType.
 */
namespace DevExpress.SolriNex.Core
{
  public class ProviderSuppressionIssueTypeChange : ProviderSuppressionChange {
    public ProviderSuppressionIssueTypeChange(string providerName) : base(providerName) {
    }

    public override ProviderSuppressionChangeType ChangeType
    {
      get { return ProviderSuppressionChangeType.CodeIssueTypeChanged; }
    }

    public CodeIssueType IssueType { get; set; }
    public MetricType MetricType { get; set; }
  }
}
