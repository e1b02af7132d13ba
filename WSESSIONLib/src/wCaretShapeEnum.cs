/*
 * Caret shapes numbered implicitly: Block is 0 and Line is 1.
 */
namespace WSESSIONLib
{
	public enum wCaretShapeEnum
	{
		wCaretShapeBlock,
		wCaretShapeLine
	}
}
