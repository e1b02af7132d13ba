/*
 * Handler for Open: receives a BSTR file name plus a prompt flag.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_OpenEventHandler([MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);
}
