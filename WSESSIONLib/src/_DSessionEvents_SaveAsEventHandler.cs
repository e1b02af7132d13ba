/*
 * Handler for SaveAs: receives a BSTR file name and a prompt flag.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_SaveAsEventHandler([MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);
}
