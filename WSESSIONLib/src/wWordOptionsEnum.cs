/*
 * Word option values set explicitly: Word 0, Letter 1, Delimiter 2.
 */
namespace WSESSIONLib
{
	public enum wWordOptionsEnum
	{
		wWordOptionsWord = 0,
		wWordOptionsLetter = 1,
		wWordOptionsDelimiter = 2
	}
}
