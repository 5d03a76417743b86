/*
 * Five values 0 to 4; ColumnNum0 is 2 and ColumnNum1 is 3.
 */
namespace CTGRIDLib
{
	public enum enumPreColumn
	{
		ColumnNone,
		ColumnArrow,
		ColumnNum0,
		ColumnNum1,
		ColumnPicture
	}
}
