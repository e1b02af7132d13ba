/*
 * Capture option values: None is 0, and each other option is a distinct power of two from 2 to
 * 0x200.
 */
namespace WSESSIONLib
{
	public enum wCaptureOptionsEnum
	{
		wCaptureOptionsNone = 0,
		wCaptureOptionsShift = 2,
		wCaptureOptionsAutoOff = 4,
		wCaptureOptionsAppend = 8,
		wCaptureOptionsDirectPrint = 0x10,
		wCaptureOptionsReadPrint = 0x80,
		wCaptureOptionsCharMapOff = 0x200
	}
}
