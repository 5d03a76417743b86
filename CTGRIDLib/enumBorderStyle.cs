/*
 * BStyleNone is 0, the default value; BStyleFixed is 1.
 */
namespace CTGRIDLib
{
	public enum enumBorderStyle
	{
		BStyleNone,
		BStyleFixed
	}
}
