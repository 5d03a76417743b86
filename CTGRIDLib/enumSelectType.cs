/*
 * Five values, 0 to 4, with SelectRegular as the default.
 */
namespace CTGRIDLib
{
	public enum enumSelectType
	{
		SelectRegular,
		SelectFlat,
		SelectRaised,
		SelectLowered,
		SelectRound
	}
}
