/*
 * Six values from 0 to 5, default btRegular, thin variants last.
 */
namespace CTGRIDLib
{
	public enum enumBorderType
	{
		btRegular,
		btNone,
		btRaised,
		btLowered,
		btRaisedThin,
		btLoweredThin
	}
}
