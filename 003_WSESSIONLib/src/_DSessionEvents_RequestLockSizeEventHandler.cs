using System.Runtime.InteropServices;

namespace WSESSIONLib
{
	/// <summary>
	/// Delegate for the RequestLockSize notification, DispId 14.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public delegate void _DSessionEvents_RequestLockSizeEventHandler(bool LockSize);
}
