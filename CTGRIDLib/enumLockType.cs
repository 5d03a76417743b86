/*
 * Values -1, then 1 through 4; nothing is assigned 0.
 */
namespace CTGRIDLib
{
	public enum enumLockType
	{
		adLockUnspecified = -1,
		adLockReadOnly = 1,
		adLockPessimistic,
		adLockOptimistic,
		adLockBatchOptimistic = 4
	}
}
