/*
 * Selection text modes numbered implicitly: Normal is 0 and Table is 1.
 */
namespace WSESSIONLib
{
	public enum wSelectionTextEnum
	{
		wSelectionTextNormal,
		wSelectionTextTable
	}
}
