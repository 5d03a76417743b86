/*
 * adUseServer is 2; adUseClient and adUseClientBatch share 3, so converting 3 to a name may give
 * either.
 */
namespace CTGRIDLib
{
	public enum enumCursorLocation
	{
		adUseNone = 1,
		adUseServer,
		adUseClient = 3,
		adUseClientBatch = 3
	}
}
