/*
 * Handler for RequestLockSize, receiving one bool and hidden from COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequestLockSizeEventHandler(bool LockSize);
}
