namespace WSESSIONLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using System.Security.Permissions;
    
    
    /// <summary>
    /// Coclass for a display area. Its DispIds must stay the same as the IDisplayArea members it
    /// implements. Calls are bound by those ids, not by where a method sits in the class.
    /// </summary>
    [ComImport()]
    [Guid("C97F14D4-F23D-11D2-894C-00104BB0B2A0")]
    [TypeLibType(2)]
    [ClassInterface((short) 0)]
    public class DisplayAreaClass : IDisplayArea, DisplayArea
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void Box([In] short Style);
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CharacterFill([In, MarshalAs(UnmanagedType.BStr)] string Character);
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AttributeFill([In] short Type, [In] short Attribute);
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Inflate([In] int x, [In] int y);
    }

    /// <summary>
    /// Coclass for the hot-spot collection. IEnumerable lets C# foreach work through the enumerator
    /// bridge on GetEnumerator.
    /// </summary>
    [ComImport()]
    [Guid("BD601D06-9304-11D1-8E7B-00A024E1383C")]
    [TypeLibType(2)]
    [ClassInterface((short) 0)]
    public class HotSpotsClass : IHotSpots, HotSpots, IEnumerable
    {
        /// <summary>
        /// The optional VARIANT arguments can be left out. Interop then passes a missing-argument
        /// VARIANT, so the component picks the style and colours.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional] [In] object Style, [Optional, MarshalAs(UnmanagedType.Struct)] [In] object ForeColor, [MarshalAs(UnmanagedType.Struct), Optional] [In] object BackColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void Remove([In] short Index);
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAll();
        /// <summary>
        /// DispId 0 makes this the default member, so late-bound callers can index the collection
        /// directly. Index is a VARIANT, so the type of key it accepts is up to the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is the standard new-enum id, and the flag hides it from browsers. The custom
        /// marshaler wraps the returned IEnumVARIANT as an IEnumerator, so changing the marshaler
        /// breaks foreach.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [TypeLibFunc(1)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// A dispatch-only interface: every call goes through IDispatch::Invoke with the DispId.
    /// Renaming or reordering members is harmless, but changing an id is not.
    /// </summary>
    [ComImport()]
    [InterfaceType(2)]
    [TypeLibType(0x1000)]
    [Guid("BD601D04-9304-11D1-8E7B-00A024E1383C")]
    public interface IHotSpots
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(6)]
        object Add([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional, In] object Style, [In, MarshalAs(UnmanagedType.Struct), Optional] object ForeColor, [In, MarshalAs(UnmanagedType.Struct), Optional] object BackColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void Remove([In] short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void RemoveAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Must keep the same enumerator marshaler as HotSpotsClass. Otherwise enumerating through
        /// the interface and through the class would behave differently.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        [TypeLibFunc(1)]
        [DispId(-4)]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// The source interface list is a null-separated string that ends with two nulls. Adding an
    /// entry must keep that terminator.
    /// </summary>
    [ComSourceInterfaces("WSESSIONLib._DDockBarEvents\0\0")]
    [ClassInterface((short) 0)]
    [Guid("8FFB8CE9-6C86-11D1-AB39-00A024709830")]
    [TypeLibType(0x22)]
    [ComImport()]
    public class DockBarClass : _DDockBar, DockBar, _DDockBarEvents_Event
    {
        /// <summary>
        /// -552 is the standard DispId for a control's About box.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        public virtual extern event _DDockBarEvents_HeightChangedEventHandler HeightChanged;
    }

    /// <summary>
    /// All positions and ranges are VARIANTs, so callers may pass any convertible value. Which
    /// values are accepted is decided by the component, not here.
    /// </summary>
    [ComImport()]
    [Guid("2336DDC2-8DCF-11D1-8E7B-00A024E1383C")]
    [InterfaceType(2)]
    [TypeLibType(0x1000)]
    public interface IAutoWindow
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        void DisplayText([In, MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// DispId 0x12 is 18. The hex and decimal ids in this interface share one numbering, so a
        /// new member must not reuse any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x12)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Word([MarshalAs(UnmanagedType.Struct)] [In] object Left, [MarshalAs(UnmanagedType.Struct), In] object Top, [MarshalAs(UnmanagedType.Struct), In] object Options, [In, MarshalAs(UnmanagedType.Struct)] object Delimiter, [MarshalAs(UnmanagedType.Struct), In] object Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [SpecialName]
        [DispId(0x13)]
        object get_Attributes([In] int Type, [In, MarshalAs(UnmanagedType.Struct)] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct), In] object Bottom, [MarshalAs(UnmanagedType.Struct), In] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(20)]
        string get_Text([In, MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct), In] object Top, [MarshalAs(UnmanagedType.Struct), In] object Right, [In, MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct), In] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object Format, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        /// <summary>
        /// Same arguments as get_Text, but under DispId 0. This makes the text the default value of
        /// the object for late-bound callers. Both ids must stay.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get__Text([In, MarshalAs(UnmanagedType.Struct)] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Right, [In, MarshalAs(UnmanagedType.Struct)] object Bottom, [In, MarshalAs(UnmanagedType.Struct)] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object Format, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x15)]
        [SpecialName]
        int get_Attribute([In] int Type, [MarshalAs(UnmanagedType.Struct), In] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void DisplayAttribute([In] int Type, [In] int Attribute);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x16)]
        [SpecialName]
        int get_MousePosition([In] short Parameter);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        void MoveCaret([In] int Column, [In] int Row);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object DisplayArea([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        /// <summary>
        /// Param1 and Param2 may be omitted. The bool result is whatever the component reports for
        /// the command.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10)]
        bool DisplayCommand([MarshalAs(UnmanagedType.Struct), In] object Name, [Optional, MarshalAs(UnmanagedType.Struct), In] object Param1, [Optional, MarshalAs(UnmanagedType.Struct), In] object Param2);
    }

    /// <summary>
    /// Text-capture control. Full is raised through ICaptureEvents when the capture fills up.
    /// </summary>
    [InterfaceType(2)]
    [ComImport()]
    [TypeLibType(0x1000)]
    [Guid("87012473-ED86-11D2-8947-00104BB0B2A0")]
    public interface ICapture
    {
        /// <summary>
        /// The bool results of Start and AppendText come from the component, so callers should
        /// check them rather than assume success.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        bool Start();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        void Stop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void Pause();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void Continue();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        bool AppendText([MarshalAs(UnmanagedType.BStr), In] string Text);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void Clear();
    }

    [TypeLibType(0x1000)]
    [InterfaceType(2)]
    [Guid("87012477-ED86-11D2-8947-00104BB0B2A0")]
    [ComImport()]
    public interface ICaptureEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Full();
    }

    /// <summary>
    /// Event delegates match their source methods, which take no arguments. A handler gets no data
    /// and must query the component for state.
    /// </summary>
    [ComVisible(false)]
    public delegate void ICaptureEvents_FullEventHandler();

    /// <summary>
    /// Source interface raised when watched data is found.
    /// </summary>
    [InterfaceType(2)]
    [ComImport()]
    [Guid("036276C6-F174-11D2-894A-00104BB0B2A0")]
    [TypeLibType(0x1000)]
    public interface IDataWatchEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Found();
    }

    [ComVisible(false)]
    public delegate void IDataWatchEvents_FoundEventHandler();

    [InterfaceType(2)]
    [TypeLibType(0x1000)]
    [Guid("C97F14D2-F23D-11D2-894C-00104BB0B2A0")]
    [ComImport()]
    public interface IDisplayArea
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void Box([In] short Style);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        void CharacterFill([In, MarshalAs(UnmanagedType.BStr)] string Character);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void AttributeFill([In] short Type, [In] short Attribute);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void Inflate([In] int x, [In] int y);
    }

    /// <summary>
    /// Source interface for clicks on a hot spot. Click and DblClick keep ids 1 and 2.
    /// </summary>
    [InterfaceType(2)]
    [ComImport()]
    [TypeLibType(0x1000)]
    [Guid("8375C567-E748-11D2-8942-00104BB0B2A0")]
    public interface IHotSpotEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Click();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void DblClick();
    }

    [ComVisible(false)]
    public delegate void IHotSpotEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void IHotSpotEvents_DblClickEventHandler();

    /// <summary>
    /// Unlike the other interfaces, these methods hand back the status code as an int, marshalled
    /// as an HRESULT. Callers must test it, because a failure arrives as a returned value.
    /// </summary>
    [ComImport()]
    [Guid("E482F017-8743-11D1-8E7B-00A024E1383C")]
    [TypeLibType(0x1000)]
    [InterfaceType(2)]
    public interface ISelection
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Clear();
        /// <summary>
        /// Page is an optional int. When it is left out, interop passes its default value of zero,
        /// so the component sees zero rather than a missing argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        [DispId(4)]
        int SetStart([In] int Column, [In] int Row, [Optional, In] int Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Error)]
        int SetEnd([In] int Column, [In] int Row, [Optional, In] int Page);
        /// <summary>
        /// Every argument is required here, including both pages and the Type selector.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        [DispId(6)]
        int Select([In] int StartColumn, [In] int StartRow, [In] int EndColumn, [In] int EndRow, [In] short Type, [In] int StartPage, [In] int EndPage);
        /// <summary>
        /// Returns a VARIANT whose content depends on Type, so callers must check the returned
        /// value's type before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Information([In] int Type);
        /// <summary>
        /// Format is passed straight through as a short, so its accepted values are set by the
        /// component.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        [DispId(8)]
        int Copy([In] short Format);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Error)]
        int SelectAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        [DispId(11)]
        int SelectWindow();
    }

    [ComVisible(false)]
    public delegate void ITriggerEvents_ChangeEventHandler();

    /// <summary>
    /// Source interface raised when a trigger changes.
    /// </summary>
    [InterfaceType(2)]
    [Guid("54040618-E28F-11D2-893A-00104BB0B2A0")]
    [TypeLibType(0x1000)]
    [ComImport()]
    public interface ITriggerEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Change();
    }
}
