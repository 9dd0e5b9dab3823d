// The delegates of this folder's own event arguments, as its components' events declare them.
namespace DevExpress.SolriNex.Extensions {
  public delegate void GetMetricValueEventHandler(object sender, GetMetricValueEventArgs ea);
  public delegate void IsValidMetircEventHandler(object sender, ValidMetricEventArgs ea);
  public delegate void GetMetricComparerEventHandler(object sender, GetMetricComparerEventArgs ea);
  public delegate void GetDuplicateLineEventHandler(object sender, DuplicateLineEventArgs ea);
}
