namespace WSESSIONLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ICaptureEvents_SinkHelper : ICaptureEvents
    {
        /// <summary>
        /// Holds a single delegate, so the wiring code must combine handlers into it; while it is
        /// null, Full does nothing.
        /// </summary>
        public ICaptureEvents_FullEventHandler m_FullDelegate;
        /// <summary>
        /// Cookie for the connection-point advise; it stays 0 until a connection is made and is
        /// needed later to disconnect this sink.
        /// </summary>
        public int m_dwCookie;

        internal ICaptureEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_FullDelegate = null;
        }

        public void Full()
        {
            // Firing with no subscriber is allowed, so the check keeps an event raised before any
            // handler is attached from throwing.
            if (this.m_FullDelegate != null)
            {
                this.m_FullDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITriggerEvents_SinkHelper : ITriggerEvents
    {
        public ITriggerEvents_ChangeEventHandler m_ChangeDelegate;
        public int m_dwCookie;

        internal ITriggerEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
        }

        public void Change()
        {
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IHotSpotEvents_SinkHelper : IHotSpotEvents
    {
        public IHotSpotEvents_DblClickEventHandler m_DblClickDelegate;
        public int m_dwCookie;
        public IHotSpotEvents_ClickEventHandler m_ClickDelegate;

        internal IHotSpotEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
        }

        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDockBarEvents_SinkHelper : _DDockBarEvents
    {
        public _DDockBarEvents_HeightChangedEventHandler m_HeightChangedDelegate;
        public int m_dwCookie;

        internal _DDockBarEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_HeightChangedDelegate = null;
        }

        public void HeightChanged()
        {
            if (this.m_HeightChangedDelegate != null)
            {
                this.m_HeightChangedDelegate();
            }
        }
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("2336DDC4-8DCF-11D1-8E7B-00A024E1383C")]
    public class AutoWindowClass : IAutoWindow, AutoWindow
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void DisplayText([MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// Word and text getters take VARIANT arguments, so callers may pass boxed numbers or
        /// Type.Missing for parameters they omit.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Word([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Options, [MarshalAs(UnmanagedType.Struct)] object Delimiter, [MarshalAs(UnmanagedType.Struct)] object Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x13)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Attributes(int Type, [MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Text([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object Format, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        /// <summary>
        /// DispId 0 makes this the default member, so late-bound callers that read the object
        /// itself reach this text getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get__Text([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object Format, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x15)]
        public virtual extern int get_Attribute(int Type, [MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void DisplayAttribute(int Type, int Attribute);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x16)]
        public virtual extern int get_MousePosition(short Parameter);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void MoveCaret(int Column, int Row);
        /// <summary>
        /// Returns an IDispatch for the given rectangle, so the result must be cast or used
        /// late-bound.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object DisplayArea(int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// Param1 and Param2 are optional VARIANTs; leave them out to send only the command name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10)]
        public virtual extern bool DisplayCommand([MarshalAs(UnmanagedType.Struct)] object Name, [MarshalAs(UnmanagedType.Struct), Optional] object Param1, [MarshalAs(UnmanagedType.Struct), Optional] object Param2);
    }

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("87012475-ED86-11D2-8947-00104BB0B2A0"), ComSourceInterfaces("WSESSIONLib.ICaptureEvents\0\0"), ComImport]
    public class CaptureClass : ICapture, Capture, ICaptureEvents_Event
    {
        /// <summary>
        /// Returns whether capturing began; callers should check it before relying on recorded
        /// output.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool Start();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void Stop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void Pause();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Continue();
        /// <summary>
        /// Returns whether the text was added to the capture buffer, so a false result means the
        /// text was not recorded.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern bool AppendText([MarshalAs(UnmanagedType.BStr)] string Text);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void Clear();
        public virtual extern event ICaptureEvents_FullEventHandler Full;
    }
}
