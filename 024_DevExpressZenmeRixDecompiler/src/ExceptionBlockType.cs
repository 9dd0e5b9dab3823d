/*
 * Enumerates the kinds of exception-handling block boundary, each with a fixed integer value.
 */
namespace DevExpress.ZenmeRix.Decompiler {
	internal enum ExceptionBlockType : int {
		Try = 0,
		Finally = 1,
		Catch = 2,
		EndBlock = 3,
		EndTry = 4,
	}
}
