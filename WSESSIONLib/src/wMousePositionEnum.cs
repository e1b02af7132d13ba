/*
 * Mouse position selectors: Column 0, Row 1, Page 2, all set explicitly.
 */
namespace WSESSIONLib
{
	public enum wMousePositionEnum
	{
		wMousePositionColumn = 0,
		wMousePositionRow = 1,
		wMousePositionPage = 2
	}
}
