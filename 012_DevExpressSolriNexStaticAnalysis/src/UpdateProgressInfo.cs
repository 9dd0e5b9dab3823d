/*
 * Carries progress values for an update, namely item and change counts, a percentage and a file
 * name, which can be set through the constructor or through the properties.
 */
namespace DevExpress.SolriNex.StaticAnalysisTools {
	public class UpdateProgressInfo {
		private int _ItemCount;
		private int _ChangeCount;
		private string _File;
		private int _Percent;
		public UpdateProgressInfo() { }
		/// <summary>
		/// The parameter order differs from the property order: percent comes before file.
		/// </summary>
		public UpdateProgressInfo(int itemCount, int changeCount, int percent, string file) {
			_ItemCount = itemCount;
			_ChangeCount = changeCount;
			_Percent = percent;
			_File = file;
		}
		public int ItemCount { get { return _ItemCount; } set { _ItemCount = value; } }
		public int ChangeCount { get { return _ChangeCount; } set { _ChangeCount = value; } }
		public int Percent { get { return _Percent; } set { _Percent = value; } }
		public string File { get { return _File; } set { _File = value; } }
	}
}
