/*
 * Declares, for .NET callers, the dispatch-only COM interface of an existing session object.
 * Because it is ComImport with InterfaceIsIDispatch, every call goes through IDispatch by the
 * DispId on each member, not by slot order. The DispIds must match the registered type library
 * even when the declaration order does not, as with Copy at 19 coming after CommandBars at 18.
 * Properties are plain get/set pairs. Methods return their COM result directly. Setting and
 * Variable are named properties that take a name argument, so each appears as a get_/set_ method
 * pair that shares one DispId.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace WSESSIONLib
{
	[Guid("6472FEE5-453B-11D1-8E7A-00A024E1383C")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DSession
	{
		/// <summary>
		/// Selection and Window come back typed as object, so the caller has to cast them or
		/// late-bind before using their members.
		/// </summary>
		[DispId(9)]
		object Selection { get; set; }

		[DispId(10)]
		object Window { get; set; }

		[DispId(1)]
		int WLeft { get; set; }

		[DispId(2)]
		int WTop { get; set; }

		[DispId(3)]
		int WWidth { get; set; }

		[DispId(4)]
		int WHeight { get; set; }

		[DispId(5)]
		short WState { get; set; }

		[DispId(11)]
		int Id { get; set; }

		[DispId(12)]
		string Name { get; set; }

		[DispId(13)]
		short Busy { get; set; }

		[DispId(6)]
		string AppName { get; set; }

		[DispId(7)]
		string AppTitle { get; set; }

		[DispId(8)]
		string FullName { get; set; }

		/// <summary>
		/// DispId -515 is the standard OLE DISPID_HWND, so generic COM hosts can query the window
		/// handle without knowing this interface.
		/// </summary>
		[DispId(-515)]
		int hWnd { get; set; }

		[DispId(14)]
		object Triggers { get; set; }

		[DispId(15)]
		object HotSpots { get; set; }

		[DispId(16)]
		string Version { get; set; }

		[DispId(17)]
		string SettingsDialog { get; set; }

		[DispId(18)]
		object CommandBars { get; set; }

		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Copy();

		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CopySpecial();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
		void Paste();

		/// <summary>
		/// The result is marshaled from a VT_ERROR code into an int, so a failure comes back as a
		/// number the caller must check rather than as an exception.
		/// </summary>
		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Error)]
		int Open([In][MarshalAs(UnmanagedType.BStr)] string Filename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23)]
		void SetupOpen();

		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Error)]
		int Save([In][MarshalAs(UnmanagedType.BStr)] string Filename);

		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetupSave();

		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ScrollLine(short Direction);

		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ScrollPage(short Direction);

		[DispId(28)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ScrollAll(short Direction);

		/// <summary>
		/// Whatever object is passed is marshaled as its IUnknown pointer, so any COM object can be
		/// handed over here.
		/// </summary>
		[DispId(29)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Error)]
		int SetStatusBar([MarshalAs(UnmanagedType.IUnknown), In] object BarUnknown);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
		[return: MarshalAs(UnmanagedType.Error)]
		int OpenScript([In][MarshalAs(UnmanagedType.BStr)] string Script);

		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetSessionScript();

		/// <summary>
		/// flags is passed by reference, so the callee can write a value back into the caller's
		/// variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(32)]
		bool CanExit(ref int flags);

		[DispId(33)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool RunScriptCommand([In][MarshalAs(UnmanagedType.BStr)] string Command);

		[DispId(34)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool AttachDockBar(int dockId, short where);

		/// <summary>
		/// Argument is marked Optional, so callers may leave it out; when it is given, it travels
		/// as a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(35)]
		bool RunScriptFile([In][MarshalAs(UnmanagedType.BStr)] string File, [In][MarshalAs(UnmanagedType.Struct), Optional] object Argument);

		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SnapToSize(bool Snap);

		[DispId(37)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Extension([In][MarshalAs(UnmanagedType.Struct)] object Id);

		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool CanRestore();

		[DispId(39)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Exit();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)]
		int ShowDialog([In][MarshalAs(UnmanagedType.Struct)] object Dialog);

		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int Send([In][MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.Struct), In, Optional] object Options);

		/// <summary>
		/// All six arguments are VARIANTs and none is optional, so every one must be supplied on
		/// each call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(42)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Capture([In][MarshalAs(UnmanagedType.Struct)] object Target, [In][MarshalAs(UnmanagedType.Struct)] object Format, [MarshalAs(UnmanagedType.Struct), In] object Options, [In][MarshalAs(UnmanagedType.Struct)] object Length, [MarshalAs(UnmanagedType.Struct), In] object Filename, [In][MarshalAs(UnmanagedType.Struct)] object Widths);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(43)]
		void StoreSetting([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.BStr)] string Value);

		[DispId(44)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool UpdateSettings();

		/// <summary>
		/// The result is an IDispatch object, so its members are reached only through late binding
		/// or a cast.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(45)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object DataWatch([In][MarshalAs(UnmanagedType.BStr)] string Text, [In][MarshalAs(UnmanagedType.Struct), Optional] object Type);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(46)]
		int InvokeDialog([In][MarshalAs(UnmanagedType.Struct)] object Dialog);

		/// <summary>
		/// The named Setting property, shaped like Variable: both halves share DispId 47.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(47)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_Setting([In][MarshalAs(UnmanagedType.BStr)] string Name);

		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(47)]
		void set_Setting([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.BStr)] string Value);

		/// <summary>
		/// Variable repeats the Setting pattern on DispId 48. C# cannot declare a named property
		/// that takes an argument, so the getter and setter are SpecialName methods.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(48)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_Variable([In][MarshalAs(UnmanagedType.BStr)] string Name);

		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(48)]
		void set_Variable([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.BStr)] string Value);

		/// <summary>
		/// DispId -552 is the standard OLE DISPID_ABOUTBOX, which hosts call to show an about
		/// dialog.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		void AboutBox();
	}
}
