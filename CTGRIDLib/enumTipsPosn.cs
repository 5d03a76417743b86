/*
 * TipsLeft is 0 and the default; TipsRight is 1.
 */
namespace CTGRIDLib
{
	public enum enumTipsPosn
	{
		TipsLeft,
		TipsRight
	}
}
