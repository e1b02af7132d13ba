/*
 * Handler for Another: receives a BSTR file name and a prompt flag.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_AnotherEventHandler([MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);
}
