/*
 * Three modes numbered 0 to 2, ModeUnbound being the default.
 */
namespace CTGRIDLib
{
	public enum enumDataMode
	{
		ModeUnbound,
		ModeVirtual,
		ModeDatabase
	}
}
