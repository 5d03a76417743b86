/*
 * Two values: ArrowLeft is 0, the default, and ArrowRight is 1.
 */
namespace CTGRIDLib
{
	public enum enumArrowAlign
	{
		ArrowLeft,
		ArrowRight
	}
}
