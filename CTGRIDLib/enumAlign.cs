/*
 * Alignment values numbered from zero, so AlignLeft is the default.
 */
namespace CTGRIDLib
{
	public enum enumAlign
	{
		AlignLeft,
		AlignRight,
		AlignCenter
	}
}
