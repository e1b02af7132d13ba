/*
 * Handler for CaptionChanged, with no arguments; ComVisible false keeps it from COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_CaptionChangedEventHandler();
}
