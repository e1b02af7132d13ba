/*
 * Position selectors with two explicit values: Column 0 and Row 1.
 */
namespace WSESSIONLib
{
	public enum wPositionEnum
	{
		wPositionColumn = 0,
		wPositionRow = 1
	}
}
