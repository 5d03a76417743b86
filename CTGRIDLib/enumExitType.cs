/*
 * ExitHard is 0 and the default; ExitSoft is 1.
 */
namespace CTGRIDLib
{
	public enum enumExitType
	{
		ExitHard,
		ExitSoft
	}
}
