/*
 * Handler for RequestAlwaysOnTop; Changed is by reference so the handler writes its outcome back.
 */
using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequestAlwaysOnTopEventHandler(bool OnTop, ref bool Changed);
}
