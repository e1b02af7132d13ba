/*
 * Declares late-bound views of a COM component's dispatch interfaces, so every call becomes an
 * IDispatch::Invoke that names the member by its DispId and marshals object arguments as VARIANTs
 * and strings as BSTRs. Two collection interfaces, IHotSpots and ITriggers, expose a default
 * indexed item at DispId 0 and an enumerator at DispId -4, which lets managed code use foreach
 * over them. Several methods return bare IDispatch objects that the caller casts to another
 * interface. The event interfaces declare only parameterless void members, and each
 * ComVisible(false) delegate mirrors one of them for managed handlers. The declarations hold no
 * managed state: everything lives in the COM object behind the wrapper.
 */
namespace WSESSIONLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using System.Security.Permissions;
    
    
    /// <summary>
    /// Collection interface whose members are bound by DispId, so the numbers must match the
    /// component's type library.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("BD601D04-9304-11D1-8E7B-00A024E1383C")]
    public interface IHotSpots
    {
        /// <summary>
        /// The rectangle is four required ints, while Style, ForeColor and BackColor are optional
        /// VARIANTs, so a caller can pass Type.Missing to leave any of them unset. The new entry
        /// comes back as a raw IDispatch object, not as a typed interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(6)]
        object Add([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional, In] object Style, [In, MarshalAs(UnmanagedType.Struct), Optional] object ForeColor, [In, MarshalAs(UnmanagedType.Struct), Optional] object BackColor);
        /// <summary>
        /// Remove takes a 16-bit short, whereas get__Item takes a VARIANT index, so the two do not
        /// accept the same range of index values.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void Remove([In] short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void RemoveAll();
        /// <summary>
        /// DispId 0 makes this the default member, which lets scripting clients index the
        /// collection directly. Index is sent as a VARIANT, so the caller chooses its type, and the
        /// component decides which types it accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is the standard new-enum id. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, which is what makes foreach work. FRestricted hides the
        /// member from scripting browsers, not from C#.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// The get_ members carry SpecialName and take arguments, which makes them parameterized
    /// property getters. C# cannot express these as properties, so they are called as ordinary
    /// methods.
    /// </summary>
    [ComImport()]
    [Guid("2336DDC2-8DCF-11D1-8E7B-00A024E1383C")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAutoWindow
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        void DisplayText([In, MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// Every position argument is a VARIANT with no Optional marker, so each one must be
        /// supplied, using Type.Missing where no value is wanted.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x12)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Word([MarshalAs(UnmanagedType.Struct)] [In] object Left, [MarshalAs(UnmanagedType.Struct), In] object Top, [MarshalAs(UnmanagedType.Struct), In] object Options, [In, MarshalAs(UnmanagedType.Struct)] object Delimiter, [MarshalAs(UnmanagedType.Struct), In] object Page);
        /// <summary>
        /// Unlike the single-cell get_Attribute, this getter takes a whole rectangle plus a page
        /// span and returns an untyped VARIANT. The caller has to inspect the result's runtime type
        /// before using it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [SpecialName]
        [DispId(0x13)]
        object get_Attributes([In] int Type, [In, MarshalAs(UnmanagedType.Struct)] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct), In] object Bottom, [MarshalAs(UnmanagedType.Struct), In] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        /// <summary>
        /// Takes the same eight VARIANT arguments, in the same order, as get__Text below but uses
        /// its own DispId of 20. Invoke resolves the two calls separately.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(20)]
        string get_Text([In, MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct), In] object Top, [MarshalAs(UnmanagedType.Struct), In] object Right, [In, MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct), In] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object Format, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        /// <summary>
        /// DispId 0 makes this text getter the window's default value, so a client that evaluates
        /// the window object itself reaches this member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get__Text([In, MarshalAs(UnmanagedType.Struct)] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Right, [In, MarshalAs(UnmanagedType.Struct)] object Bottom, [In, MarshalAs(UnmanagedType.Struct)] object Layout, [In, MarshalAs(UnmanagedType.Struct)] object Format, [In, MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct), In] object EndPage);
        /// <summary>
        /// Returns a plain int for one position. Only the Type argument is typed, while Left, Top
        /// and Page are VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x15)]
        [SpecialName]
        int get_Attribute([In] int Type, [MarshalAs(UnmanagedType.Struct), In] object Left, [In, MarshalAs(UnmanagedType.Struct)] object Top, [In, MarshalAs(UnmanagedType.Struct)] object Page);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void DisplayAttribute([In] int Type, [In] int Attribute);
        /// <summary>
        /// Parameter is a short selector, and the int result depends on that selector.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x16)]
        [SpecialName]
        int get_MousePosition([In] short Parameter);
        /// <summary>
        /// Column comes before Row here, which is the same order ISelection uses for its positions.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        void MoveCaret([In] int Column, [In] int Row);
        /// <summary>
        /// The area comes back as raw IDispatch built from four int bounds. The caller casts it to
        /// the interface it needs, and each cast goes through QueryInterface on the returned
        /// object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object DisplayArea([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
        /// <summary>
        /// Name is a VARIANT, and Param1 and Param2 are optional VARIANTs that can be left as
        /// Type.Missing. The bool result is converted from the VARIANT_BOOL that Invoke returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10)]
        bool DisplayCommand([MarshalAs(UnmanagedType.Struct), In] object Name, [Optional, MarshalAs(UnmanagedType.Struct), In] object Param1, [Optional, MarshalAs(UnmanagedType.Struct), In] object Param2);
    }

    /// <summary>
    /// Start and AppendText report success as a bool. Stop, Pause, Continue and Clear return
    /// nothing, so any failure from those four surfaces only as an exception from Invoke.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("87012473-ED86-11D2-8947-00104BB0B2A0")]
    public interface ICapture
    {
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
        /// <summary>
        /// Text is marshaled as a BSTR. A false result is the only success signal this call gives.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        bool AppendText([MarshalAs(UnmanagedType.BStr), In] string Text);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void Clear();
    }

    /// <summary>
    /// Outgoing event interface with one parameterless member. The member passes no data to the
    /// handler, so a handler has to query the source object for state.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("87012477-ED86-11D2-8947-00104BB0B2A0")]
    [ComImport()]
    public interface ICaptureEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Full();
    }

    /// <summary>
    /// Delegate that matches ICaptureEvents.Full: no arguments, no return.
    /// </summary>
    [ComVisible(false)]
    public delegate void ICaptureEvents_FullEventHandler();

    /// <summary>
    /// Event interface with a single parameterless notification at DispId 1.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    [Guid("036276C6-F174-11D2-894A-00104BB0B2A0")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IDataWatchEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Found();
    }

    /// <summary>
    /// Delegate that matches IDataWatchEvents.Found.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDataWatchEvents_FoundEventHandler();

    /// <summary>
    /// Each member acts on an area object obtained as IDispatch, for example from
    /// IAutoWindow.DisplayArea after a cast. The short and int arguments are passed through
    /// unchanged.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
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
        /// <summary>
        /// x and y are ints that go directly to the component. No range is enforced on the managed
        /// side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void Inflate([In] int x, [In] int y);
    }

    /// <summary>
    /// Click and DblClick have distinct DispIds, 1 and 2, and a sink must answer both.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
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

    /// <summary>
    /// Delegate that matches IHotSpotEvents.Click.
    /// </summary>
    [ComVisible(false)]
    public delegate void IHotSpotEvents_ClickEventHandler();

    /// <summary>
    /// Delegate that matches IHotSpotEvents.DblClick.
    /// </summary>
    [ComVisible(false)]
    public delegate void IHotSpotEvents_DblClickEventHandler();

    /// <summary>
    /// Most members return an int marshaled as UnmanagedType.Error, which is an HRESULT handed back
    /// as a value. Callers must check that value themselves, for example whether it is negative.
    /// </summary>
    [ComImport()]
    [Guid("E482F017-8743-11D1-8E7B-00A024E1383C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ISelection
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Clear();
        /// <summary>
        /// Page is an int rather than a VARIANT, so it has no missing marker, and whatever number
        /// C# passes for the omitted argument is sent as a real page. SetEnd works the same way.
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
        /// Sets both corners, a short Type and an explicit page span in one call. Unlike SetStart
        /// and SetEnd, every argument here is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        [DispId(6)]
        int Select([In] int StartColumn, [In] int StartRow, [In] int EndColumn, [In] int EndRow, [In] short Type, [In] int StartPage, [In] int EndPage);
        /// <summary>
        /// Returns an untyped VARIANT whose content depends on Type, so the caller must check the
        /// runtime type of the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Information([In] int Type);
        /// <summary>
        /// Format is a short code forwarded as is. The HRESULT result reports the outcome.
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

    /// <summary>
    /// Delegate that matches ITriggerEvents.Change: no arguments, no return.
    /// </summary>
    [ComVisible(false)]
    public delegate void ITriggerEvents_ChangeEventHandler();

    /// <summary>
    /// Event interface with one parameterless Change notification at DispId 1.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("54040618-E28F-11D2-893A-00104BB0B2A0")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface ITriggerEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Change();
    }

    /// <summary>
    /// Dispatch-only interface. Every call goes through IDispatch::Invoke by DispId, so
    /// each DispId must match the component's type library. The declaration order of members has no
    /// effect on binding.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("CEB551F8-6830-11D2-A556-00600870FC28")]
    [System.Runtime.InteropServices.ComImport()]
    public interface ITriggers
    {
        
        /// <summary>
        /// Default indexed member at DispId 0, the same shape as IHotSpots.get__Item, with the
        /// index passed as a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.SpecialName()]
        object get__Item([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Pattern is the only required argument, sent as a BSTR. Type and the four bounds are
        /// optional VARIANTs, so passing Type.Missing leaves them unset. The new trigger returns as
        /// raw IDispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Add([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Pattern, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Type, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Left, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Right, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Bottom);
        
        /// <summary>
        /// Names the marshaler by an assembly-qualified string, which is resolved when the call is
        /// marshaled. IHotSpots.GetEnumerator instead uses a typeof reference checked at compile
        /// time. Both produce an IEnumerator from the component's IEnumVARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Delegate that matches _DDockBarEvents.HeightChanged.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDockBarEvents_HeightChangedEventHandler();
    
    /// <summary>
    /// The flags combine dispatchable with hidden. The bar's only declared dispatch member here is
    /// AboutBox.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("8FFB8CE7-6C86-11D1-AB39-00A024709830")]
    [System.Runtime.InteropServices.ComImport()]
    public interface _DDockBar
    {
        
        /// <summary>
        /// DispId -552 is the standard about-box dispatch id that ActiveX controls use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Event interface for the dock bar, with one parameterless notification.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("8FFB8CE8-6C86-11D1-AB39-00A024709830")]
    [System.Runtime.InteropServices.ComImport()]
    public interface _DDockBarEvents
    {
        
        /// <summary>
        /// Passes no height value, so a handler has to read the new height from the bar itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void HeightChanged();
    }
}
