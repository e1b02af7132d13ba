/*
 * Handler for ShowStatusBar; show is by reference, so the handler can change it.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_ShowStatusBarEventHandler(ref bool show);
}
