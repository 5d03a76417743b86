/*
 * Three values 0 to 2, TitleRegular as the default.
 */
namespace CTGRIDLib
{
	public enum enumTitles
	{
		TitleRegular,
		TitleRaised,
		TitleLowered
	}
}
