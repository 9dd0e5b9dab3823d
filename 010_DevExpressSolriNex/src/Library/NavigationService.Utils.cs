namespace DevExpress.SolriNex.Library {
  /// <summary>
  /// Handler signature for navigation events, with the details carried in NavigationEventArgs.
  /// </summary>
  public delegate void NavigationEventHandler(object sender, NavigationEventArgs ea);
}
