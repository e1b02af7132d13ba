/*
 * Text layouts numbered implicitly: Lines is 0 and Block is 1.
 */
namespace WSESSIONLib
{
	public enum wTextLayoutEnum
	{
		wTextLayoutLines,
		wTextLayoutBlock
	}
}
