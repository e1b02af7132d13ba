using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	/// <summary>
	/// Delegate for the RequestEnable notification, DispId 13.
	/// </summary>
	[ComVisible(false)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public delegate void _DSessionEvents_RequestEnableEventHandler(bool Enable);
}
