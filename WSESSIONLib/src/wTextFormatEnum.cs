/*
 * Text formats numbered implicitly: None is 0 and Table is 1.
 */
namespace WSESSIONLib
{
	public enum wTextFormatEnum
	{
		wTextFormatNone,
		wTextFormatTable
	}
}
