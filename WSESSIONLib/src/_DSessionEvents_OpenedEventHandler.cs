/*
 * Handler for the Opened event: no arguments, and hidden from COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_OpenedEventHandler();
}
