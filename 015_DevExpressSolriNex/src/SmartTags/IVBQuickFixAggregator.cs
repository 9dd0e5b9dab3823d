namespace DevExpress.SolriNex.SmartTags {
	/// <summary>
	/// Collects the host's Visual Basic quick fixes, as a host version's assembly implements it.
	/// </summary>
	public interface IVBQuickFixAggregator {
	}
}
