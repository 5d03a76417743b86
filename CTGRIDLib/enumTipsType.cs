/*
 * Four values 0 to 3, from TipsNone to TipsBoth.
 */
namespace CTGRIDLib
{
	public enum enumTipsType
	{
		TipsNone,
		TipsScroll,
		TipsCell,
		TipsBoth
	}
}
