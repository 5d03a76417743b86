/*
 * Explicit values listed out of numeric order, for example adCmdUnknown 8 before adCmdText 1.
 */
namespace CTGRIDLib
{
	public enum enumCommandType
	{
		adCmdUnspecified = -1,
		adCmdUnknown = 8,
		adCmdText = 1,
		adCmdTable = 2,
		adCmdStoredProc = 4,
		adCmdFile = 256,
		adCmdTableDirect = 512
	}
}
