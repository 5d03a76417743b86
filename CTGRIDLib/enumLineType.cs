/*
 * Six values, 0 to 5, starting from LineNone as default.
 */
namespace CTGRIDLib
{
	public enum enumLineType
	{
		LineNone,
		LineDotted,
		LineDashed,
		LineThin,
		LineThick,
		LineDouble
	}
}
