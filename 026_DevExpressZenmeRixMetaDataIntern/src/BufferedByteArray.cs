// Stand-in of SolriNex's BufferedByteArray (DevExpress.SolriNex.Common.Collections), which only this part uses and
// stubs/SolriNex does not hold yet: a byte list of fixed length, filled by index.
using System.Collections.Generic;

namespace DevExpress.SolriNex.Common.Collections {
	internal class BufferedByteArray : List<byte> {
		public BufferedByteArray(int length) : base(new byte[length]) {
		}
	}
}
