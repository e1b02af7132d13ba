/*
 * Scroll area modes: No 0, Yes 1, UnconfinedCaret 2, set explicitly.
 */
namespace WSESSIONLib
{
	public enum wScrollAreaEnum
	{
		wScrollAreaNo = 0,
		wScrollAreaYes = 1,
		wScrollAreaUnconfinedCaret = 2
	}
}
