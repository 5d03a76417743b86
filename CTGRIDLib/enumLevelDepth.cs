/*
 * Values 0 to 2; LevelNone is the default zero value.
 */
namespace CTGRIDLib
{
	public enum enumLevelDepth
	{
		LevelNone,
		LevelTitle,
		LevelHeader
	}
}
