/*
 * Selection info selectors numbered 0 to 6: the four edges come first, then type, start page and
 * end page.
 */
namespace WSESSIONLib
{
	public enum wSelectionInfoEnum
	{
		wSelectionInfoLeft = 0,
		wSelectionInfoTop = 1,
		wSelectionInfoRight = 2,
		wSelectionInfoBottom = 3,
		wSelectionInfoType = 4,
		wSelectionInfoStartPage = 5,
		wSelectionInfoEndPage = 6
	}
}
