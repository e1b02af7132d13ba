/*
 * Handler for RequestEnable, receiving one bool; ComVisible false hides it from COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequestEnableEventHandler(bool Enable);
}
