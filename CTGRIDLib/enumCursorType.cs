/*
 * Values -1, 0, 1 and 3; 2 is unused and 0 is adOpenForwardOnly.
 */
namespace CTGRIDLib
{
	public enum enumCursorType
	{
		adOpenUnspecified = -1,
		adOpenForwardOnly,
		adOpenKeyset,
		adOpenStatic = 3
	}
}
