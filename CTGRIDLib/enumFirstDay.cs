/*
 * Sunday is 0 through Saturday 6, the same numbering as System.DayOfWeek.
 */
namespace CTGRIDLib
{
	public enum enumFirstDay
	{
		DaySunday,
		DayMonday,
		DayTuesday,
		DayWednesday,
		DayThursday,
		DayFriday,
		DaySaturday
	}
}
