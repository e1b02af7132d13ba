/*
 * Handler for the Save event: no arguments, not visible to COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_SaveEventHandler();
}
