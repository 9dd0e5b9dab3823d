/*
 * A plain record of one scope location and its change type, which the suppression filters compare
 * with ScopeEnabled and ScopeDisabled.
 */
namespace DevExpress.SolriNex.Core 
{
  public class ProviderSuppressionScopeChange 
	{
		public string ScopeLocation { get; set; }
		public ProviderSuppressionScopeChangeType ChangeType { get; set; }
	}
}
