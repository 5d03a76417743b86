/*
 * Values 0 to 15 in order, then mpCustom jumps to 99, leaving 16 to 98 unused.
 */
namespace CTGRIDLib
{
	public enum enumMousePointer
	{
		mpDefault,
		mpArrow,
		mpCross,
		mpIBeam,
		mpIcon,
		mpSize,
		mpSizeNESW,
		mpSize_NS,
		mpSize_NW_SE,
		mpSize_WE,
		mpUp_Arrow,
		mpHourglass,
		mpNo_Drop,
		mpApp_Starting,
		mpQuestion,
		mpSize_All,
		mpCustom = 99
	}
}
