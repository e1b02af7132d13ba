/*
 * Text format values: Raw 0, BS 1, Hex 2, and StripZeros set explicitly to 4.
 */
namespace WSESSIONLib
{
	public enum wCaptureTextFormatEnum
	{
		wCaptureTextFormatRaw,
		wCaptureTextFormatBS,
		wCaptureTextFormatHex,
		wCaptureTextFormatStripZeros = 4
	}
}
