/*
 * Capture formats, numbered implicitly from RawIn 0 to Table 5.
 */
namespace WSESSIONLib
{
	public enum wCaptureFormatEnum
	{
		wCaptureFormatRawIn,
		wCaptureFormatScreens,
		wCaptureFormatKeys,
		wCaptureFormatCodes,
		wCaptureFormatAll,
		wCaptureFormatTable
	}
}
