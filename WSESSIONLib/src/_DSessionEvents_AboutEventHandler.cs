/*
 * Handler shape for the About event: takes no arguments, hidden from COM.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_AboutEventHandler();
}
