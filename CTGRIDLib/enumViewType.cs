/*
 * ViewList is 0 and the default; ViewRecord is 1.
 */
namespace CTGRIDLib
{
	public enum enumViewType
	{
		ViewList,
		ViewRecord
	}
}
