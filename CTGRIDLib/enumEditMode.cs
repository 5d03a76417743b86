/*
 * ModeEdit is 0 and the default; ModeAppend is 1.
 */
namespace CTGRIDLib
{
	public enum enumEditMode
	{
		ModeEdit,
		ModeAppend
	}
}
