/*
 * SortDescend is 0 and so the default; SortAscend is 1.
 */
namespace CTGRIDLib
{
	public enum enumSortDir
	{
		SortDescend,
		SortAscend
	}
}
