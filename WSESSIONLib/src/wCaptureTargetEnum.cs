/*
 * Capture targets numbered implicitly: Memory 0, Printer 1, File 2.
 */
namespace WSESSIONLib
{
	public enum wCaptureTargetEnum
	{
		wCaptureTargetMemory,
		wCaptureTargetPrinter,
		wCaptureTargetFile
	}
}
