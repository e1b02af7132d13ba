/*
 * Declares the dispatch source interface through which the session raises its events, each one
 * delivered by IDispatch under the DispId shown. Each of the fourteen methods has a matching
 * delegate in its own file with the same parameters. Unlike _DSession, this interface is not
 * marked hidden.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace WSESSIONLib
{
	[Guid("6472FEE6-453B-11D1-8E7A-00A024E1383C")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DSessionEvents
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Open([In][MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Save();

		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void SaveAs([In][MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Exit();

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(5)]
		void RequireDockBar(short where);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(6)]
		void About();

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Opened();

		/// <summary>
		/// All five values arrive as plain ints, and a handler's return sends nothing back.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void RequestResize(int x, int y, int width, int depth, int state);

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void CaptionChanged();

		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Another([In][MarshalAs(UnmanagedType.BStr)] string Filename, bool ShowPrompt);

		/// <summary>
		/// show is passed by reference, so a handler can change it and the raiser then reads the
		/// new value.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void ShowStatusBar(ref bool show);

		/// <summary>
		/// OnTop is input only. Changed is by reference, so the handler reports its outcome through
		/// it.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void RequestAlwaysOnTop(bool OnTop, ref bool Changed);

		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void RequestEnable(bool Enable);

		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void RequestLockSize(bool LockSize);
	}
}
