/*
 * Handler for RequireDockBar, receiving a single short where value.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequireDockBarEventHandler(short where);
}
