/*
 * Four values numbered 0 to 3, with BorderRegular as default.
 */
namespace CTGRIDLib
{
	public enum enumBorder
	{
		BorderRegular,
		BorderNone,
		BorderRaised,
		BorderLowered
	}
}
