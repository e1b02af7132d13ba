/*
 * Text colors numbered implicitly, 0 to 7 in sequence, with Bright following at 8.
 */
namespace WSESSIONLib
{
	public enum wTextColorEnum
	{
		wTextColorBlack,
		wTextColorBlue,
		wTextColorGreen,
		wTextColorCyan,
		wTextColorRed,
		wTextColorMagenta,
		wTextColorYellow,
		wTextColorWhite,
		wTextColorBright
	}
}
