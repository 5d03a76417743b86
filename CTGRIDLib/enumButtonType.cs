/*
 * Three values, 0 to 2, with ButtonNone as the default.
 */
namespace CTGRIDLib
{
	public enum enumButtonType
	{
		ButtonNone,
		ButtonFlat,
		ButtonThreeD
	}
}
