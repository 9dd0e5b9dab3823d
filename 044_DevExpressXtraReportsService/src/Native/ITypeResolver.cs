/*
 * Declares lookup of a Type from its type name string.
 */
using System;
using DevExpress.XtraPrinting.Native;

namespace DevExpress.XtraReports.Service.Native {
	public interface ITypeResolver {
		Type Resolve(string typeName);
	}
}
