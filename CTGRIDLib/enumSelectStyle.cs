/*
 * Three values numbered 0 to 2, SelectSolid being the default.
 */
namespace CTGRIDLib
{
	public enum enumSelectStyle
	{
		SelectSolid,
		SelectThin,
		SelectThick
	}
}
