/*
 * Hands AssemblyResolved handlers the metadata scope a resolver just loaded, plus its file
 * location, which is null when there is no scope.
 */
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.Decompiler {
	public class AssemblyResolvedEventArgs {
		readonly IMetaDataScope _Scope;
		public AssemblyResolvedEventArgs(IMetaDataScope scope) {
			_Scope = scope;
		}
		public IMetaDataScope Scope { get { return _Scope; } }
		public string FilePath {
			get {
				if(_Scope != null)
					return _Scope.Location;
				return null;
			}
		}
	}
}
