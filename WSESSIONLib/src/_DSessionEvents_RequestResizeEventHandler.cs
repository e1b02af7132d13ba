/*
 * Handler for RequestResize: takes five int values matching the event's parameters.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequestResizeEventHandler(int x, int y, int width, int depth, int state);
}
